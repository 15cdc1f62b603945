using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_PracticeInformation : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IOptions_PracticeInformation
    {
        public Options_PracticeInformation()
        {
            Load += Options_PracticeInformation_Load;
            InitializeComponent();
        }

        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is object)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.Utils.SuperToolTip locationSuperToolTip = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem locationToolTipTitleItem = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem locationToolTipItem = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip postcodeSuperToolTip = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem postcodeToolTipTitleItem = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem postcodeToolTipItem = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip colourSuperToolTip = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem colourToolTipTitleItem = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem colourToolTipItem = new DevExpress.Utils.ToolTipItem();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.txtGSTRate = new DevExpress.XtraEditors.TextEdit();
            this.txtDivisionOfGP = new DevExpress.XtraEditors.TextEdit();
            this.txtNDISRegistrationNumber = new DevExpress.XtraEditors.TextEdit();
            this.LocationTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LocationAddressLine1TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LocationAddressLine2TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PostcodeIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.LocationPhoneTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LocationEmailTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LocationColourColorEdit = new DevExpress.XtraEditors.ColorEdit();
            this.chkLocationInactive = new DevExpress.XtraEditors.CheckEdit();
            this.LocationsDataNavigator = new DevExpress.XtraEditors.DataNavigator();
            this.LocationsBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.LocationFaxTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.txtLocationAbbreviation = new DevExpress.XtraEditors.TextEdit();
            this.ddLocationType = new DevExpress.XtraEditors.LookUpEdit();
            this.txtABN = new DevExpress.XtraEditors.TextEdit();
            this.teBankName = new DevExpress.XtraEditors.TextEdit();
            this.teBankSuburb = new DevExpress.XtraEditors.TextEdit();
            this.teBSBNumber = new DevExpress.XtraEditors.TextEdit();
            this.teBankAccountName = new DevExpress.XtraEditors.TextEdit();
            this.teBankAccountNumber = new DevExpress.XtraEditors.TextEdit();
            this.PracticeNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PracticeHealthIdentifierTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LocationIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.Root1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciNDISRegistrationNumber = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup5 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem20 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem22 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem23 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem24 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem25 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem28 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem29 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem31 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem26 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem30 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem49 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup7 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem27 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem7 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem19 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem59 = new DevExpress.XtraLayout.LayoutControlItem();
            this.OptionsErrorProvider = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtGSTRate.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtDivisionOfGP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNDISRegistrationNumber.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationAddressLine1TextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationAddressLine2TextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PostcodeIDLookUpEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationPhoneTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationEmailTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationColourColorEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkLocationInactive.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationsBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationFaxTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtLocationAbbreviation.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddLocationType.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtABN.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankName.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankSuburb.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBSBNumber.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankAccountName.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankAccountNumber.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PracticeNameTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PracticeHealthIdentifierTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationIDTextEdit.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Root1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem18)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem17)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNDISRegistrationNumber)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem20)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem21)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem22)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem23)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem24)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem25)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem28)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem29)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem31)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem26)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem30)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem49)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem27)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem16)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem19)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem59)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.OptionsErrorProvider)).BeginInit();
            this.SuspendLayout();
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.txtGSTRate);
            this.LayoutControl1.Controls.Add(this.txtDivisionOfGP);
            this.LayoutControl1.Controls.Add(this.txtNDISRegistrationNumber);
            this.LayoutControl1.Controls.Add(this.LocationTextEdit);
            this.LayoutControl1.Controls.Add(this.LocationAddressLine1TextEdit);
            this.LayoutControl1.Controls.Add(this.LocationAddressLine2TextEdit);
            this.LayoutControl1.Controls.Add(this.PostcodeIDLookUpEdit);
            this.LayoutControl1.Controls.Add(this.LocationPhoneTextEdit);
            this.LayoutControl1.Controls.Add(this.LocationEmailTextEdit);
            this.LayoutControl1.Controls.Add(this.LocationColourColorEdit);
            this.LayoutControl1.Controls.Add(this.chkLocationInactive);
            this.LayoutControl1.Controls.Add(this.LocationsDataNavigator);
            this.LayoutControl1.Controls.Add(this.LocationFaxTextEdit);
            this.LayoutControl1.Controls.Add(this.txtLocationAbbreviation);
            this.LayoutControl1.Controls.Add(this.ddLocationType);
            this.LayoutControl1.Controls.Add(this.txtABN);
            this.LayoutControl1.Controls.Add(this.teBankName);
            this.LayoutControl1.Controls.Add(this.teBankSuburb);
            this.LayoutControl1.Controls.Add(this.teBSBNumber);
            this.LayoutControl1.Controls.Add(this.teBankAccountName);
            this.LayoutControl1.Controls.Add(this.teBankAccountNumber);
            this.LayoutControl1.Controls.Add(this.PracticeNameTextEdit);
            this.LayoutControl1.Controls.Add(this.PracticeHealthIdentifierTextEdit);
            this.LayoutControl1.Controls.Add(this.LocationIDTextEdit);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(676, 356, 450, 400);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(660, 700);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // txtGSTRate
            // 
            this.txtGSTRate.EditValue = new decimal(new int[] { 100, 0, 0, 65536 });
            this.txtGSTRate.Enabled = false;
            this.txtGSTRate.Location = new System.Drawing.Point(218, 598);
            this.txtGSTRate.Name = "txtGSTRate";
            this.txtGSTRate.Properties.Mask.EditMask = "f1";
            this.txtGSTRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.txtGSTRate.Properties.ReadOnly = true;
            this.txtGSTRate.Size = new System.Drawing.Size(410, 20);
            this.txtGSTRate.StyleController = this.LayoutControl1;
            this.txtGSTRate.TabIndex = 1;
            // 
            // txtDivisionOfGP
            // 
            this.txtDivisionOfGP.Location = new System.Drawing.Point(218, 624);
            this.txtDivisionOfGP.Name = "txtDivisionOfGP";
            this.txtDivisionOfGP.Size = new System.Drawing.Size(410, 20);
            this.txtDivisionOfGP.StyleController = this.LayoutControl1;
            this.txtDivisionOfGP.TabIndex = 21;
            // 
            // txtNDISRegistrationNumber
            // 
            this.txtNDISRegistrationNumber.Location = new System.Drawing.Point(217, 649);
            this.txtNDISRegistrationNumber.Name = "txtNDISRegistrationNumber";
            this.txtNDISRegistrationNumber.Size = new System.Drawing.Size(412, 20);
            this.txtNDISRegistrationNumber.StyleController = this.LayoutControl1;
            this.txtNDISRegistrationNumber.TabIndex = 24;
            // 
            // LocationTextEdit
            // 
            this.LocationTextEdit.Location = new System.Drawing.Point(157, 105);
            this.LocationTextEdit.Name = "LocationTextEdit";
            this.LocationTextEdit.Size = new System.Drawing.Size(271, 20);
            this.LocationTextEdit.StyleController = this.LayoutControl1;
            locationToolTipTitleItem.Appearance.Options.UseImage = true;
            locationToolTipTitleItem.Text = "Location Name";
            locationToolTipItem.LeftIndent = 6;
            locationToolTipItem.Text = "This is the commonly used name to describe your location.\r\nUsually it is the Suburb in which your Practice is located";
            locationSuperToolTip.Items.Add(locationToolTipTitleItem);
            locationSuperToolTip.Items.Add(locationToolTipItem);
            this.LocationTextEdit.SuperTip = locationSuperToolTip;
            this.LocationTextEdit.TabIndex = 0;
            // 
            // LocationAddressLine1TextEdit
            // 
            this.LocationAddressLine1TextEdit.Location = new System.Drawing.Point(157, 131);
            this.LocationAddressLine1TextEdit.Name = "LocationAddressLine1TextEdit";
            this.LocationAddressLine1TextEdit.Size = new System.Drawing.Size(471, 20);
            this.LocationAddressLine1TextEdit.StyleController = this.LayoutControl1;
            this.LocationAddressLine1TextEdit.TabIndex = 1;
            // 
            // LocationAddressLine2TextEdit
            // 
            this.LocationAddressLine2TextEdit.Location = new System.Drawing.Point(157, 157);
            this.LocationAddressLine2TextEdit.Name = "LocationAddressLine2TextEdit";
            this.LocationAddressLine2TextEdit.Size = new System.Drawing.Size(471, 20);
            this.LocationAddressLine2TextEdit.StyleController = this.LayoutControl1;
            this.LocationAddressLine2TextEdit.TabIndex = 2;
            // 
            // PostcodeIDLookUpEdit
            // 
            this.PostcodeIDLookUpEdit.Location = new System.Drawing.Point(157, 183);
            this.PostcodeIDLookUpEdit.Name = "PostcodeIDLookUpEdit";
            this.PostcodeIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.PostcodeIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Postcode", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending),
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode")});
            this.PostcodeIDLookUpEdit.Properties.DisplayMember = "Suburb";
            this.PostcodeIDLookUpEdit.Properties.NullText = "";
            this.PostcodeIDLookUpEdit.Properties.ValueMember = "This";
            this.PostcodeIDLookUpEdit.Size = new System.Drawing.Size(471, 20);
            this.PostcodeIDLookUpEdit.StyleController = this.LayoutControl1;
            postcodeToolTipTitleItem.Appearance.Options.UseImage = true;
            postcodeToolTipTitleItem.Text = "Suburb and Postcode";
            postcodeToolTipItem.LeftIndent = 6;
            postcodeToolTipItem.Text = "Select you Suburb or start typing to narrow down the options.\r\nYou can add a new Postcode/Suburb via the Data Maintenance option under the Tools menu.";
            postcodeSuperToolTip.Items.Add(postcodeToolTipTitleItem);
            postcodeSuperToolTip.Items.Add(postcodeToolTipItem);
            this.PostcodeIDLookUpEdit.SuperTip = postcodeSuperToolTip;
            this.PostcodeIDLookUpEdit.TabIndex = 3;
            // 
            // LocationPhoneTextEdit
            // 
            this.LocationPhoneTextEdit.Location = new System.Drawing.Point(157, 209);
            this.LocationPhoneTextEdit.Name = "LocationPhoneTextEdit";
            this.LocationPhoneTextEdit.Size = new System.Drawing.Size(173, 20);
            this.LocationPhoneTextEdit.StyleController = this.LayoutControl1;
            this.LocationPhoneTextEdit.TabIndex = 4;
            // 
            // LocationEmailTextEdit
            // 
            this.LocationEmailTextEdit.Location = new System.Drawing.Point(157, 235);
            this.LocationEmailTextEdit.Name = "LocationEmailTextEdit";
            this.LocationEmailTextEdit.Size = new System.Drawing.Size(471, 20);
            this.LocationEmailTextEdit.StyleController = this.LayoutControl1;
            this.LocationEmailTextEdit.TabIndex = 5;
            // 
            // LocationColourColorEdit
            // 
            this.LocationColourColorEdit.EditValue = System.Drawing.Color.Empty;
            this.LocationColourColorEdit.Location = new System.Drawing.Point(157, 261);
            this.LocationColourColorEdit.Name = "LocationColourColorEdit";
            this.LocationColourColorEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.LocationColourColorEdit.Properties.ColorAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.LocationColourColorEdit.Properties.StoreColorAsInteger = true;
            this.LocationColourColorEdit.Size = new System.Drawing.Size(170, 20);
            this.LocationColourColorEdit.StyleController = this.LayoutControl1;
            colourToolTipTitleItem.Appearance.Options.UseImage = true;
            colourToolTipTitleItem.Text = "Location Colour";
            colourToolTipItem.LeftIndent = 6;
            colourToolTipItem.Text = "This is the colour displayed in the Appointment Book that signifies this location.";
            colourSuperToolTip.Items.Add(colourToolTipTitleItem);
            colourSuperToolTip.Items.Add(colourToolTipItem);
            this.LocationColourColorEdit.SuperTip = colourSuperToolTip;
            this.LocationColourColorEdit.TabIndex = 8;
            this.LocationColourColorEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand;
            // 
            // chkLocationInactive
            // 
            this.chkLocationInactive.Location = new System.Drawing.Point(157, 287);
            this.chkLocationInactive.Name = "chkLocationInactive";
            this.chkLocationInactive.Properties.Caption = "";
            this.chkLocationInactive.Size = new System.Drawing.Size(170, 19);
            this.chkLocationInactive.StyleController = this.LayoutControl1;
            this.chkLocationInactive.TabIndex = 20;
            // 
            // LocationsDataNavigator
            // 
            this.LocationsDataNavigator.Buttons.Append.Hint = "Add Location";
            this.LocationsDataNavigator.Buttons.CancelEdit.Visible = false;
            this.LocationsDataNavigator.Buttons.EndEdit.Visible = false;
            this.LocationsDataNavigator.Buttons.First.Hint = "First Location in list";
            this.LocationsDataNavigator.Buttons.Last.Hint = "Last Location in list";
            this.LocationsDataNavigator.Buttons.Next.Hint = "Next Location in list";
            this.LocationsDataNavigator.Buttons.NextPage.Visible = false;
            this.LocationsDataNavigator.Buttons.Prev.Hint = "Previous Location in list";
            this.LocationsDataNavigator.Buttons.PrevPage.Visible = false;
            this.LocationsDataNavigator.Buttons.Remove.Hint = "Remove Location";
            this.LocationsDataNavigator.Buttons.Remove.Visible = false;
            this.LocationsDataNavigator.DataSource = this.LocationsBindingSource;
            this.LocationsDataNavigator.Location = new System.Drawing.Point(551, 105);
            this.LocationsDataNavigator.Name = "LocationsDataNavigator";
            this.LocationsDataNavigator.Size = new System.Drawing.Size(77, 19);
            this.LocationsDataNavigator.StyleController = this.LayoutControl1;
            this.LocationsDataNavigator.TabIndex = 9;
            this.LocationsDataNavigator.Text = "DataNavigator1";
            // 
            // LocationFaxTextEdit
            // 
            this.LocationFaxTextEdit.Location = new System.Drawing.Point(461, 209);
            this.LocationFaxTextEdit.Name = "LocationFaxTextEdit";
            this.LocationFaxTextEdit.Size = new System.Drawing.Size(167, 20);
            this.LocationFaxTextEdit.StyleController = this.LayoutControl1;
            this.LocationFaxTextEdit.TabIndex = 6;
            // 
            // txtLocationAbbreviation
            // 
            this.txtLocationAbbreviation.Location = new System.Drawing.Point(458, 287);
            this.txtLocationAbbreviation.Name = "txtLocationAbbreviation";
            this.txtLocationAbbreviation.Size = new System.Drawing.Size(170, 20);
            this.txtLocationAbbreviation.StyleController = this.LayoutControl1;
            this.txtLocationAbbreviation.TabIndex = 7;
            // 
            // ddLocationType
            // 
            this.ddLocationType.Location = new System.Drawing.Point(404, 260);
            this.ddLocationType.Name = "ddLocationType";
            this.ddLocationType.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddLocationType.Properties.NullText = "<Not selected>";
            this.ddLocationType.Size = new System.Drawing.Size(225, 20);
            this.ddLocationType.StyleController = this.LayoutControl1;
            this.ddLocationType.TabIndex = 23;
            // 
            // txtABN
            // 
            this.txtABN.Location = new System.Drawing.Point(218, 386);
            this.txtABN.Name = "txtABN";
            this.txtABN.Size = new System.Drawing.Size(304, 20);
            this.txtABN.StyleController = this.LayoutControl1;
            this.txtABN.TabIndex = 7;
            // 
            // teBankName
            // 
            this.teBankName.Location = new System.Drawing.Point(218, 412);
            this.teBankName.Name = "teBankName";
            this.teBankName.Size = new System.Drawing.Size(410, 20);
            this.teBankName.StyleController = this.LayoutControl1;
            this.teBankName.TabIndex = 7;
            // 
            // teBankSuburb
            // 
            this.teBankSuburb.Location = new System.Drawing.Point(218, 438);
            this.teBankSuburb.Name = "teBankSuburb";
            this.teBankSuburb.Size = new System.Drawing.Size(410, 20);
            this.teBankSuburb.StyleController = this.LayoutControl1;
            this.teBankSuburb.TabIndex = 5;
            // 
            // teBSBNumber
            // 
            this.teBSBNumber.Location = new System.Drawing.Point(218, 464);
            this.teBSBNumber.Name = "teBSBNumber";
            this.teBSBNumber.Size = new System.Drawing.Size(304, 20);
            this.teBSBNumber.StyleController = this.LayoutControl1;
            this.teBSBNumber.TabIndex = 8;
            // 
            // teBankAccountName
            // 
            this.teBankAccountName.Location = new System.Drawing.Point(218, 516);
            this.teBankAccountName.Name = "teBankAccountName";
            this.teBankAccountName.Size = new System.Drawing.Size(410, 20);
            this.teBankAccountName.StyleController = this.LayoutControl1;
            this.teBankAccountName.TabIndex = 4;
            // 
            // teBankAccountNumber
            // 
            this.teBankAccountNumber.Location = new System.Drawing.Point(218, 490);
            this.teBankAccountNumber.Name = "teBankAccountNumber";
            this.teBankAccountNumber.Size = new System.Drawing.Size(304, 20);
            this.teBankAccountNumber.StyleController = this.LayoutControl1;
            this.teBankAccountNumber.TabIndex = 9;
            // 
            // PracticeNameTextEdit
            // 
            this.PracticeNameTextEdit.EditValue = "Sample Practice Name";
            this.PracticeNameTextEdit.Location = new System.Drawing.Point(205, 19);
            this.PracticeNameTextEdit.Name = "PracticeNameTextEdit";
            this.PracticeNameTextEdit.Size = new System.Drawing.Size(436, 20);
            this.PracticeNameTextEdit.StyleController = this.LayoutControl1;
            this.PracticeNameTextEdit.TabIndex = 0;
            // 
            // PracticeHealthIdentifierTextEdit
            // 
            this.PracticeHealthIdentifierTextEdit.Location = new System.Drawing.Point(205, 50);
            this.PracticeHealthIdentifierTextEdit.Name = "PracticeHealthIdentifierTextEdit";
            this.PracticeHealthIdentifierTextEdit.Size = new System.Drawing.Size(436, 20);
            this.PracticeHealthIdentifierTextEdit.StyleController = this.LayoutControl1;
            this.PracticeHealthIdentifierTextEdit.TabIndex = 22;
            // 
            // LocationIDTextEdit
            // 
            this.LocationIDTextEdit.Location = new System.Drawing.Point(496, 104);
            this.LocationIDTextEdit.Name = "LocationIDTextEdit";
            this.LocationIDTextEdit.Properties.ReadOnly = true;
            this.LocationIDTextEdit.Size = new System.Drawing.Size(50, 20);
            this.LocationIDTextEdit.StyleController = this.LayoutControl1;
            this.LocationIDTextEdit.TabIndex = 25;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.Root1});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Padding = new DevExpress.XtraLayout.Utils.Padding(7, 7, 7, 7);
            this.LayoutControlGroup1.Size = new System.Drawing.Size(660, 700);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // Root1
            // 
            this.Root1.CustomizationFormText = "LayoutControlGroup3";
            this.Root1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.Root1.GroupBordersVisible = false;
            this.Root1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlGroup4,
                this.LayoutControlGroup5,
                this.LayoutControlGroup7,
                this.EmptySpaceItem5,
                this.EmptySpaceItem6,
                this.EmptySpaceItem7,
                this.LayoutControlItem19,
                this.LayoutControlItem59});
            this.Root1.Location = new System.Drawing.Point(0, 0);
            this.Root1.Name = "Root1";
            this.Root1.Size = new System.Drawing.Size(646, 686);
            this.Root1.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0);
            this.Root1.Text = "Root";
            this.Root1.TextVisible = false;
            // 
            // LayoutControlGroup4
            // 
            this.LayoutControlGroup4.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlGroup4.AppearanceGroup.Options.UseFont = true;
            this.LayoutControlGroup4.CustomizationFormText = "Other Details";
            this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem18,
                this.LayoutControlItem17,
                this.lciNDISRegistrationNumber});
            this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 548);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.Size = new System.Drawing.Size(626, 118);
            this.LayoutControlGroup4.Text = "Other Details";
            // 
            // LayoutControlItem18
            // 
            this.LayoutControlItem18.Control = this.txtGSTRate;
            this.LayoutControlItem18.CustomizationFormText = "GST/Sales Tax Rate (%):";
            this.LayoutControlItem18.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem18.Name = "LayoutControlItem18";
            this.LayoutControlItem18.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem18.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem18.Text = "GST/Sales Tax Rate (%):";
            this.LayoutControlItem18.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem17
            // 
            this.LayoutControlItem17.Control = this.txtDivisionOfGP;
            this.LayoutControlItem17.CustomizationFormText = "ATAPS - Division of General Practice:";
            this.LayoutControlItem17.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem17.Name = "LayoutControlItem17";
            this.LayoutControlItem17.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem17.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem17.Text = "ATAPS - Division of General Practice:";
            this.LayoutControlItem17.TextSize = new System.Drawing.Size(183, 13);
            // 
            // lciNDISRegistrationNumber
            // 
            this.lciNDISRegistrationNumber.Control = this.txtNDISRegistrationNumber;
            this.lciNDISRegistrationNumber.CustomizationFormText = "NDIS - Registration Number";
            this.lciNDISRegistrationNumber.Location = new System.Drawing.Point(0, 52);
            this.lciNDISRegistrationNumber.Name = "lciNDISRegistrationNumber";
            this.lciNDISRegistrationNumber.Size = new System.Drawing.Size(602, 24);
            this.lciNDISRegistrationNumber.Text = "NDIS - Registration Number";
            this.lciNDISRegistrationNumber.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlGroup5
            // 
            this.LayoutControlGroup5.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlGroup5.AppearanceGroup.Options.UseFont = true;
            this.LayoutControlGroup5.CustomizationFormText = "Locations";
            this.LayoutControlGroup5.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem20,
                this.LayoutControlItem21,
                this.LayoutControlItem22,
                this.LayoutControlItem23,
                this.LayoutControlItem24,
                this.LayoutControlItem25,
                this.LayoutControlItem28,
                this.LayoutControlItem29,
                this.LayoutControlItem31,
                this.LayoutControlItem26,
                this.LayoutControlItem30,
                this.LayoutControlItem49,
                this.LayoutControlItem1});
            this.LayoutControlGroup5.Location = new System.Drawing.Point(0, 55);
            this.LayoutControlGroup5.Name = "LayoutControlGroup5";
            this.LayoutControlGroup5.Size = new System.Drawing.Size(626, 250);
            this.LayoutControlGroup5.Text = "Locations";
            // 
            // LayoutControlItem20
            // 
            this.LayoutControlItem20.Control = this.LocationTextEdit;
            this.LayoutControlItem20.CustomizationFormText = "Name:";
            this.LayoutControlItem20.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem20.Name = "LayoutControlItem20";
            this.LayoutControlItem20.Size = new System.Drawing.Size(402, 26);
            this.LayoutControlItem20.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem20.Text = "Name:";
            this.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem20.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem20.TextToControlDistance = 5;
            // 
            // LayoutControlItem21
            // 
            this.LayoutControlItem21.Control = this.LocationAddressLine1TextEdit;
            this.LayoutControlItem21.CustomizationFormText = "Address Line 1:";
            this.LayoutControlItem21.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem21.Name = "LayoutControlItem21";
            this.LayoutControlItem21.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem21.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem21.Text = "Address Line 1:";
            this.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem21.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem21.TextToControlDistance = 5;
            // 
            // LayoutControlItem22
            // 
            this.LayoutControlItem22.Control = this.LocationAddressLine2TextEdit;
            this.LayoutControlItem22.CustomizationFormText = "Address Line 2:";
            this.LayoutControlItem22.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlItem22.Name = "LayoutControlItem22";
            this.LayoutControlItem22.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem22.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem22.Text = "Address Line 2:";
            this.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem22.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem22.TextToControlDistance = 5;
            // 
            // LayoutControlItem23
            // 
            this.LayoutControlItem23.Control = this.PostcodeIDLookUpEdit;
            this.LayoutControlItem23.CustomizationFormText = "Suburb/Postcode:";
            this.LayoutControlItem23.Location = new System.Drawing.Point(0, 78);
            this.LayoutControlItem23.Name = "LayoutControlItem23";
            this.LayoutControlItem23.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem23.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem23.Text = "Suburb/Postcode:";
            this.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem23.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem23.TextToControlDistance = 5;
            // 
            // LayoutControlItem24
            // 
            this.LayoutControlItem24.Control = this.LocationPhoneTextEdit;
            this.LayoutControlItem24.CustomizationFormText = "Phone:";
            this.LayoutControlItem24.Location = new System.Drawing.Point(0, 104);
            this.LayoutControlItem24.Name = "LayoutControlItem24";
            this.LayoutControlItem24.Size = new System.Drawing.Size(304, 26);
            this.LayoutControlItem24.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem24.Text = "Phone:";
            this.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem24.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem24.TextToControlDistance = 5;
            // 
            // LayoutControlItem25
            // 
            this.LayoutControlItem25.Control = this.LocationEmailTextEdit;
            this.LayoutControlItem25.CustomizationFormText = "Email:";
            this.LayoutControlItem25.Location = new System.Drawing.Point(0, 130);
            this.LayoutControlItem25.Name = "LayoutControlItem25";
            this.LayoutControlItem25.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem25.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem25.Text = "Email:";
            this.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem25.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem25.TextToControlDistance = 5;
            // 
            // LayoutControlItem28
            // 
            this.LayoutControlItem28.Control = this.LocationColourColorEdit;
            this.LayoutControlItem28.CustomizationFormText = "Colour:";
            this.LayoutControlItem28.Location = new System.Drawing.Point(0, 156);
            this.LayoutControlItem28.Name = "LayoutControlItem28";
            this.LayoutControlItem28.Size = new System.Drawing.Size(301, 26);
            this.LayoutControlItem28.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem28.Text = "Colour:";
            this.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem28.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem28.TextToControlDistance = 5;
            // 
            // LayoutControlItem29
            // 
            this.LayoutControlItem29.Control = this.chkLocationInactive;
            this.LayoutControlItem29.CustomizationFormText = "Inactive:";
            this.LayoutControlItem29.Location = new System.Drawing.Point(0, 182);
            this.LayoutControlItem29.Name = "LayoutControlItem29";
            this.LayoutControlItem29.Size = new System.Drawing.Size(301, 26);
            this.LayoutControlItem29.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem29.Text = "Inactive:";
            this.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem29.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem29.TextToControlDistance = 5;
            // 
            // LayoutControlItem31
            // 
            this.LayoutControlItem31.Control = this.LocationsDataNavigator;
            this.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31";
            this.LayoutControlItem31.Location = new System.Drawing.Point(519, 0);
            this.LayoutControlItem31.Name = "LayoutControlItem31";
            this.LayoutControlItem31.Size = new System.Drawing.Size(83, 26);
            this.LayoutControlItem31.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem31.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem31.TextVisible = false;
            // 
            // LayoutControlItem26
            // 
            this.LayoutControlItem26.Control = this.LocationFaxTextEdit;
            this.LayoutControlItem26.CustomizationFormText = "Fax:";
            this.LayoutControlItem26.Location = new System.Drawing.Point(304, 104);
            this.LayoutControlItem26.Name = "LayoutControlItem26";
            this.LayoutControlItem26.Size = new System.Drawing.Size(298, 26);
            this.LayoutControlItem26.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem26.Text = "Fax:";
            this.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem26.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem26.TextToControlDistance = 5;
            // 
            // LayoutControlItem30
            // 
            this.LayoutControlItem30.Control = this.txtLocationAbbreviation;
            this.LayoutControlItem30.CustomizationFormText = "Abbreviation (3 char.):";
            this.LayoutControlItem30.Location = new System.Drawing.Point(301, 182);
            this.LayoutControlItem30.Name = "LayoutControlItem30";
            this.LayoutControlItem30.Size = new System.Drawing.Size(301, 26);
            this.LayoutControlItem30.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem30.Text = "Abbreviation (3 char.):";
            this.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem30.TextSize = new System.Drawing.Size(120, 13);
            this.LayoutControlItem30.TextToControlDistance = 5;
            // 
            // LayoutControlItem49
            // 
            this.LayoutControlItem49.Control = this.ddLocationType;
            this.LayoutControlItem49.CustomizationFormText = "Location Type";
            this.LayoutControlItem49.Location = new System.Drawing.Point(301, 156);
            this.LayoutControlItem49.MinSize = new System.Drawing.Size(100, 24);
            this.LayoutControlItem49.Name = "LayoutControlItem49";
            this.LayoutControlItem49.Size = new System.Drawing.Size(301, 26);
            this.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem49.Text = "Location Type";
            this.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem49.TextSize = new System.Drawing.Size(67, 13);
            this.LayoutControlItem49.TextToControlDistance = 5;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.LocationIDTextEdit;
            this.LayoutControlItem1.Location = new System.Drawing.Point(402, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(117, 26);
            this.LayoutControlItem1.Text = "Location ID:";
            this.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(58, 13);
            this.LayoutControlItem1.TextToControlDistance = 5;
            // 
            // LayoutControlGroup7
            // 
            this.LayoutControlGroup7.AppearanceGroup.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlGroup7.AppearanceGroup.Options.UseFont = true;
            this.LayoutControlGroup7.CustomizationFormText = "Bank Details";
            this.LayoutControlGroup7.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem27,
                this.LayoutControlItem9,
                this.LayoutControlItem7,
                this.LayoutControlItem13,
                this.EmptySpaceItem3,
                this.EmptySpaceItem4,
                this.LayoutControlItem5,
                this.LayoutControlItem16,
                this.EmptySpaceItem2});
            this.LayoutControlGroup7.Location = new System.Drawing.Point(0, 336);
            this.LayoutControlGroup7.Name = "LayoutControlGroup7";
            this.LayoutControlGroup7.Size = new System.Drawing.Size(626, 198);
            this.LayoutControlGroup7.Text = "Bank Details";
            // 
            // LayoutControlItem27
            // 
            this.LayoutControlItem27.Control = this.txtABN;
            this.LayoutControlItem27.CustomizationFormText = "A.B.N. (Registered Business Number)";
            this.LayoutControlItem27.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem27.Name = "LayoutControlItem27";
            this.LayoutControlItem27.Size = new System.Drawing.Size(496, 26);
            this.LayoutControlItem27.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem27.Text = "A.B.N. (Registered Business Number):";
            this.LayoutControlItem27.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.teBankName;
            this.LayoutControlItem9.CustomizationFormText = "Bank Name:";
            this.LayoutControlItem9.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem9.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem9.Text = "Bank Name:";
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.teBankSuburb;
            this.LayoutControlItem7.CustomizationFormText = "Bank Suburb:";
            this.LayoutControlItem7.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem7.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem7.Text = "Bank Suburb/Branch:";
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem13
            // 
            this.LayoutControlItem13.Control = this.teBSBNumber;
            this.LayoutControlItem13.CustomizationFormText = "Account B.S.B. Number:";
            this.LayoutControlItem13.Location = new System.Drawing.Point(0, 78);
            this.LayoutControlItem13.Name = "LayoutControlItem13";
            this.LayoutControlItem13.Size = new System.Drawing.Size(496, 26);
            this.LayoutControlItem13.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem13.Text = "Account B.S.B. Number:";
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(183, 13);
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(496, 0);
            this.EmptySpaceItem3.MaxSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem3.MinSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem3.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            this.EmptySpaceItem4.Location = new System.Drawing.Point(496, 78);
            this.EmptySpaceItem4.MaxSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem4.MinSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.Size = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem4.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.teBankAccountName;
            this.LayoutControlItem5.CustomizationFormText = "Account Name:";
            this.LayoutControlItem5.Location = new System.Drawing.Point(0, 130);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(602, 26);
            this.LayoutControlItem5.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem5.Text = "Account Name:";
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem16
            // 
            this.LayoutControlItem16.Control = this.teBankAccountNumber;
            this.LayoutControlItem16.CustomizationFormText = "Account Number:";
            this.LayoutControlItem16.Location = new System.Drawing.Point(0, 104);
            this.LayoutControlItem16.Name = "LayoutControlItem16";
            this.LayoutControlItem16.Size = new System.Drawing.Size(496, 26);
            this.LayoutControlItem16.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.LayoutControlItem16.Text = "Account Number:";
            this.LayoutControlItem16.TextSize = new System.Drawing.Size(183, 13);
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(496, 104);
            this.EmptySpaceItem2.MaxSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem2.MinSize = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(106, 26);
            this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem2.Spacing = new DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem5
            // 
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5";
            this.EmptySpaceItem5.Location = new System.Drawing.Point(0, 24);
            this.EmptySpaceItem5.MinSize = new System.Drawing.Size(10, 7);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(626, 7);
            this.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem6
            // 
            this.EmptySpaceItem6.AllowHotTrack = false;
            this.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6";
            this.EmptySpaceItem6.Location = new System.Drawing.Point(0, 305);
            this.EmptySpaceItem6.MinSize = new System.Drawing.Size(10, 7);
            this.EmptySpaceItem6.Name = "EmptySpaceItem6";
            this.EmptySpaceItem6.Size = new System.Drawing.Size(626, 31);
            this.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem7
            // 
            this.EmptySpaceItem7.AllowHotTrack = false;
            this.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7";
            this.EmptySpaceItem7.Location = new System.Drawing.Point(0, 534);
            this.EmptySpaceItem7.MinSize = new System.Drawing.Size(10, 7);
            this.EmptySpaceItem7.Name = "EmptySpaceItem7";
            this.EmptySpaceItem7.Size = new System.Drawing.Size(626, 14);
            this.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem7.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem19
            // 
            this.LayoutControlItem19.AppearanceItemCaption.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = true;
            this.LayoutControlItem19.Control = this.PracticeNameTextEdit;
            this.LayoutControlItem19.CustomizationFormText = "Practice Name:";
            this.LayoutControlItem19.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem19.Name = "LayoutControlItem19";
            this.LayoutControlItem19.Size = new System.Drawing.Size(626, 24);
            this.LayoutControlItem19.Text = "Practice Name:";
            this.LayoutControlItem19.TextSize = new System.Drawing.Size(183, 13);
            // 
            // LayoutControlItem59
            // 
            this.LayoutControlItem59.Control = this.PracticeHealthIdentifierTextEdit;
            this.LayoutControlItem59.CustomizationFormText = "Health Provider Identifier (HPI-O)";
            this.LayoutControlItem59.Location = new System.Drawing.Point(0, 31);
            this.LayoutControlItem59.Name = "LayoutControlItem59";
            this.LayoutControlItem59.Size = new System.Drawing.Size(626, 24);
            this.LayoutControlItem59.Text = "Health Provider Identifier (HPI-O)";
            this.LayoutControlItem59.TextSize = new System.Drawing.Size(183, 13);
            // 
            // OptionsErrorProvider
            // 
            this.OptionsErrorProvider.ContainerControl = this;
            // 
            // Options_PracticeInformation
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.LayoutControl1);
            this.Name = "Options_PracticeInformation";
            this.Size = new System.Drawing.Size(660, 700);
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.txtGSTRate.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtDivisionOfGP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNDISRegistrationNumber.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationAddressLine1TextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationAddressLine2TextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PostcodeIDLookUpEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationPhoneTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationEmailTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationColourColorEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkLocationInactive.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationsBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationFaxTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtLocationAbbreviation.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddLocationType.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtABN.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankName.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankSuburb.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBSBNumber.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankAccountName.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.teBankAccountNumber.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PracticeNameTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PracticeHealthIdentifierTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LocationIDTextEdit.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Root1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem18)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem17)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNDISRegistrationNumber)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem20)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem21)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem22)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem23)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem24)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem25)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem28)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem29)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem31)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem26)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem30)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem49)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem27)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem16)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem19)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem59)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.OptionsErrorProvider)).EndInit();
            this.ResumeLayout(false);
        }

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _txtGSTRate;

        internal virtual DevExpress.XtraEditors.TextEdit txtGSTRate
        {
            get
            {
                return _txtGSTRate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtGSTRate = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _txtDivisionOfGP;

        internal virtual DevExpress.XtraEditors.TextEdit txtDivisionOfGP
        {
            get
            {
                return _txtDivisionOfGP;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_txtDivisionOfGP is object)
                {
                    _txtDivisionOfGP.TextChanged -= txtDivisionOfGP_TextChanged;
                }
                _txtDivisionOfGP = value;
                if (_txtDivisionOfGP is object)
                {
                    _txtDivisionOfGP.TextChanged += txtDivisionOfGP_TextChanged;
                }
            }
        }

        private DevExpress.XtraEditors.TextEdit _txtNDISRegistrationNumber;

        internal virtual DevExpress.XtraEditors.TextEdit txtNDISRegistrationNumber
        {
            get
            {
                return _txtNDISRegistrationNumber;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtNDISRegistrationNumber = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationTextEdit
        {
            get
            {
                return _LocationTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_LocationTextEdit is object)
                {
                    _LocationTextEdit.Validating -= LocationTextEdit_Validating;
                }
                _LocationTextEdit = value;
                if (_LocationTextEdit is object)
                {
                    _LocationTextEdit.Validating += LocationTextEdit_Validating;
                }
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationAddressLine1TextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationAddressLine1TextEdit
        {
            get
            {
                return _LocationAddressLine1TextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationAddressLine1TextEdit = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationAddressLine2TextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationAddressLine2TextEdit
        {
            get
            {
                return _LocationAddressLine2TextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationAddressLine2TextEdit = value;
            }
        }

        private DevExpress.XtraEditors.LookUpEdit _PostcodeIDLookUpEdit;

        internal virtual DevExpress.XtraEditors.LookUpEdit PostcodeIDLookUpEdit
        {
            get
            {
                return _PostcodeIDLookUpEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PostcodeIDLookUpEdit is object)
                {
                    _PostcodeIDLookUpEdit.Validating -= PostcodeIDLookUpEdit_Validating;
                }

                _PostcodeIDLookUpEdit = value;
                if (_PostcodeIDLookUpEdit is object)
                {
                    _PostcodeIDLookUpEdit.Validating += PostcodeIDLookUpEdit_Validating;
                }
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationPhoneTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationPhoneTextEdit
        {
            get
            {
                return _LocationPhoneTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationPhoneTextEdit = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationEmailTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationEmailTextEdit
        {
            get
            {
                return _LocationEmailTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationEmailTextEdit = value;
            }
        }

        private DevExpress.XtraEditors.ColorEdit _LocationColourColorEdit;

        internal virtual DevExpress.XtraEditors.ColorEdit LocationColourColorEdit
        {
            get
            {
                return _LocationColourColorEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationColourColorEdit = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkLocationInactive;

        internal virtual DevExpress.XtraEditors.CheckEdit chkLocationInactive
        {
            get
            {
                return _chkLocationInactive;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkLocationInactive = value;
            }
        }

        private DevExpress.XtraEditors.DataNavigator _LocationsDataNavigator;

        internal virtual DevExpress.XtraEditors.DataNavigator LocationsDataNavigator
        {
            get
            {
                return _LocationsDataNavigator;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationsDataNavigator = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationFaxTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationFaxTextEdit
        {
            get
            {
                return _LocationFaxTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationFaxTextEdit = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _txtLocationAbbreviation;

        internal virtual DevExpress.XtraEditors.TextEdit txtLocationAbbreviation
        {
            get
            {
                return _txtLocationAbbreviation;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtLocationAbbreviation = value;
            }
        }

        private DevExpress.XtraEditors.LookUpEdit _ddLocationType;

        internal virtual DevExpress.XtraEditors.LookUpEdit ddLocationType
        {
            get
            {
                return _ddLocationType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddLocationType = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _txtABN;

        internal virtual DevExpress.XtraEditors.TextEdit txtABN
        {
            get
            {
                return _txtABN;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtABN = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _teBankName;

        internal virtual DevExpress.XtraEditors.TextEdit teBankName
        {
            get
            {
                return _teBankName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teBankName = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _teBankSuburb;

        internal virtual DevExpress.XtraEditors.TextEdit teBankSuburb
        {
            get
            {
                return _teBankSuburb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teBankSuburb = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _teBSBNumber;

        internal virtual DevExpress.XtraEditors.TextEdit teBSBNumber
        {
            get
            {
                return _teBSBNumber;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teBSBNumber = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _teBankAccountName;

        internal virtual DevExpress.XtraEditors.TextEdit teBankAccountName
        {
            get
            {
                return _teBankAccountName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teBankAccountName = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _teBankAccountNumber;

        internal virtual DevExpress.XtraEditors.TextEdit teBankAccountNumber
        {
            get
            {
                return _teBankAccountNumber;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _teBankAccountNumber = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _PracticeNameTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit PracticeNameTextEdit
        {
            get
            {
                return _PracticeNameTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PracticeNameTextEdit = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _PracticeHealthIdentifierTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit PracticeHealthIdentifierTextEdit
        {
            get
            {
                return _PracticeHealthIdentifierTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_PracticeHealthIdentifierTextEdit is object)
                {
                    _PracticeHealthIdentifierTextEdit.Validating -= PracticeHPIOTextEdit_Validating;
                }
                _PracticeHealthIdentifierTextEdit = value;
                if (_PracticeHealthIdentifierTextEdit is object)
                {
                    _PracticeHealthIdentifierTextEdit.Validating += PracticeHPIOTextEdit_Validating;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _Root1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup Root1
        {
            get
            {
                return _Root1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Root1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup4;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4
        {
            get
            {
                return _LayoutControlGroup4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem18;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem18
        {
            get
            {
                return _LayoutControlItem18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem18 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem17;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17
        {
            get
            {
                return _LayoutControlItem17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem17 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _lciNDISRegistrationNumber;

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciNDISRegistrationNumber
        {
            get
            {
                return _lciNDISRegistrationNumber;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciNDISRegistrationNumber = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup5;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup5
        {
            get
            {
                return _LayoutControlGroup5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup5 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem20;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem20
        {
            get
            {
                return _LayoutControlItem20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem20 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem21;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem21
        {
            get
            {
                return _LayoutControlItem21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem21 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem22;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem22
        {
            get
            {
                return _LayoutControlItem22;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem22 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem23;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem23
        {
            get
            {
                return _LayoutControlItem23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem23 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem24;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem24
        {
            get
            {
                return _LayoutControlItem24;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem24 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem25;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem25
        {
            get
            {
                return _LayoutControlItem25;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem25 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem28;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem28
        {
            get
            {
                return _LayoutControlItem28;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem28 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem29;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem29
        {
            get
            {
                return _LayoutControlItem29;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem29 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem31;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem31
        {
            get
            {
                return _LayoutControlItem31;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem31 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem26;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem26
        {
            get
            {
                return _LayoutControlItem26;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem26 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem30;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem30
        {
            get
            {
                return _LayoutControlItem30;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem30 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem49;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem49
        {
            get
            {
                return _LayoutControlItem49;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem49 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup7;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup7
        {
            get
            {
                return _LayoutControlGroup7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup7 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem27;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem27
        {
            get
            {
                return _LayoutControlItem27;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem27 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return _LayoutControlItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem13;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13
        {
            get
            {
                return _LayoutControlItem13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem13 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem3;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem4;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem16;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem16
        {
            get
            {
                return _LayoutControlItem16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem16 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem5;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5
        {
            get
            {
                return _EmptySpaceItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem5 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem6;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6
        {
            get
            {
                return _EmptySpaceItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem6 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem7;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem7
        {
            get
            {
                return _EmptySpaceItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem7 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem19;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem19
        {
            get
            {
                return _LayoutControlItem19;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem19 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem59;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem59
        {
            get
            {
                return _LayoutControlItem59;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem59 = value;
            }
        }

        private System.Windows.Forms.BindingSource _LocationsBindingSource;

        internal virtual System.Windows.Forms.BindingSource LocationsBindingSource
        {
            get
            {
                return _LocationsBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationsBindingSource = value;
            }
        }

        private DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider _OptionsErrorProvider;

        internal virtual DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider OptionsErrorProvider
        {
            get
            {
                return _OptionsErrorProvider;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _OptionsErrorProvider = value;
            }
        }

        private DevExpress.XtraEditors.TextEdit _LocationIDTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit LocationIDTextEdit
        {
            get
            {
                return _LocationIDTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationIDTextEdit = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }
    }
}
