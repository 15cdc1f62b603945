using Microsoft.VisualBasic;
using System.Diagnostics;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using System.Drawing;
using System.ComponentModel;

namespace vellaLix.UI
{
    public partial class SelectRecipient : DevExpress.XtraEditors.XtraForm, MPPresenter.ISelectRecipient
    {
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            DataNavigator1 = new DevExpress.XtraEditors.DataNavigator();
            ReferrersBindingSource = new System.Windows.Forms.BindingSource(components);
            XpCollection1 = new DevExpress.Xpo.XPCollection(components);
            DataLayoutControl1 = new DevExpress.XtraDataLayout.DataLayoutControl();
            ReferrerGUIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerTitleGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            ReferrerTitleDescriptionTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerFirstNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerLastNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerOrganisationTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerCreatedDateEdit = new DevExpress.XtraEditors.DateEdit();
            ReferrerFullNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerLastFirstNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerPhone1TextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerPhone2TextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerFaxTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerAddressLine1TextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerAddressLine2TextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerPostcodeGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            ReferrerProviderIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerSuburbTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerPostcodeTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerStateRegionTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerEmailTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerFullNameAndTitleTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferralSourceGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            ArgusEmailAddressTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferralNetUserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            VelviTiaUserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            ReferrerSecureMessagingProviderLookupEdit = new DevExpress.XtraEditors.LookUpEdit();
            ItemForReferrerGUID = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerTitleDescription = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerCreated = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerFullName = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerLastFirstName = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerSuburb = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerPostcode = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerStateRegion = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerFullNameAndTitle = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            ItemForReferrerTitleGUID = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerOrganisation = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerPhone1 = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerAddressLine1 = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerAddressLine2 = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerPostcodeGUID = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerProviderID = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForArgusEmailAddress = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerSecureMessagingProvider = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerFirstName = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerLastName = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerPhone2 = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerFax = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferrerEmail = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForReferralSourceGUID = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            ItemForReferralNetUserID = new DevExpress.XtraLayout.LayoutControlItem();
            ItemForVelviTiaUserID = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            grdAddress = new DevExpress.XtraGrid.GridControl();
            gvAddress = new DevExpress.XtraGrid.Views.Grid.GridView();
            colReferrerGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerTitleGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerTitleDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerLastName = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerOrganisation = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerCreated = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerFullName = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerLastFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerPhone1 = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerPhone2 = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerFax = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerAddressLine1 = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerAddressLine2 = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerPostcodeGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerProviderID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerSuburb = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerPostcode = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerStateID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerStateRegion = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerEmail = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerFullNameAndTitle = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferralSourceGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colArgusEmailAddress = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferrerSecureMessagingProvider = new DevExpress.XtraGrid.Columns.GridColumn();
            colReferralNetUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            colVelviTiaUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            BarManager1 = new DevExpress.XtraBars.BarManager(components);
            Bar1 = new DevExpress.XtraBars.Bar();
            barbtnitmNew = new DevExpress.XtraBars.BarLargeButtonItem();
            barbtnitmDelete = new DevExpress.XtraBars.BarLargeButtonItem();
            barbtnitmSave = new DevExpress.XtraBars.BarLargeButtonItem();
            barbtnitmSend = new DevExpress.XtraBars.BarLargeButtonItem();
            barbtnitmCancel = new DevExpress.XtraBars.BarLargeButtonItem();
            baritmReferrerInfo = new DevExpress.XtraBars.BarStaticItem();
            Bar3 = new DevExpress.XtraBars.Bar();
            barDockControlTop = new DevExpress.XtraBars.BarDockControl();
            barDockControlBottom = new DevExpress.XtraBars.BarDockControl();
            barDockControlLeft = new DevExpress.XtraBars.BarDockControl();
            barDockControlRight = new DevExpress.XtraBars.BarDockControl();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)ReferrersBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)XpCollection1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)DataLayoutControl1).BeginInit();
            DataLayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)ReferrerGUIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerTitleGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerTitleDescriptionTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFirstNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerLastNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerOrganisationTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerCreatedDateEdit.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerCreatedDateEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFullNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerLastFirstNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPhone1TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPhone2TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFaxTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerAddressLine1TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerAddressLine2TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPostcodeGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerProviderIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerSuburbTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPostcodeTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerStateRegionTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerEmailTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFullNameAndTitleTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferralSourceGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ArgusEmailAddressTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferralNetUserIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)VelviTiaUserIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerSecureMessagingProviderLookupEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerTitleDescription).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerCreated).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFullName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerLastFirstName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerSuburb).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPostcode).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerStateRegion).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFullNameAndTitle).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerTitleGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerOrganisation).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPhone1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerAddressLine1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerAddressLine2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPostcodeGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerProviderID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForArgusEmailAddress).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerSecureMessagingProvider).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFirstName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerLastName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPhone2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFax).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerEmail).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferralSourceGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferralNetUserID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ItemForVelviTiaUserID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)grdAddress).BeginInit();
            ((System.ComponentModel.ISupportInitialize)gvAddress).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)BarManager1).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(DataNavigator1);
            LayoutControl1.Controls.Add(DataLayoutControl1);
            LayoutControl1.Controls.Add(grdAddress);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 62);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(741, 565);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // DataNavigator1
            // 
            DataNavigator1.DataSource = ReferrersBindingSource;
            DataNavigator1.Location = new System.Drawing.Point(264, 534);
            DataNavigator1.Name = "DataNavigator1";
            DataNavigator1.Size = new System.Drawing.Size(213, 19);
            DataNavigator1.StyleController = LayoutControl1;
            DataNavigator1.TabIndex = 4;
            DataNavigator1.Text = "DataNavigator1";
            // 
            // ReferrersBindingSource
            // 
            ReferrersBindingSource.DataSource = XpCollection1;
            // 
            // XpCollection1
            // 
            XpCollection1.ObjectType = typeof(Data.Referrers);
            // 
            // DataLayoutControl1
            // 
            DataLayoutControl1.Controls.Add(ReferrerGUIDTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerTitleGUIDLookUpEdit);
            DataLayoutControl1.Controls.Add(ReferrerTitleDescriptionTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerFirstNameTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerLastNameTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerOrganisationTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerCreatedDateEdit);
            DataLayoutControl1.Controls.Add(ReferrerFullNameTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerLastFirstNameTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerPhone1TextEdit);
            DataLayoutControl1.Controls.Add(ReferrerPhone2TextEdit);
            DataLayoutControl1.Controls.Add(ReferrerFaxTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerAddressLine1TextEdit);
            DataLayoutControl1.Controls.Add(ReferrerAddressLine2TextEdit);
            DataLayoutControl1.Controls.Add(ReferrerPostcodeGUIDLookUpEdit);
            DataLayoutControl1.Controls.Add(ReferrerProviderIDTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerSuburbTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerPostcodeTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerStateRegionTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerEmailTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerFullNameAndTitleTextEdit);
            DataLayoutControl1.Controls.Add(ReferralSourceGUIDLookUpEdit);
            DataLayoutControl1.Controls.Add(ArgusEmailAddressTextEdit);
            DataLayoutControl1.Controls.Add(ReferralNetUserIDTextEdit);
            DataLayoutControl1.Controls.Add(VelviTiaUserIDTextEdit);
            DataLayoutControl1.Controls.Add(ReferrerSecureMessagingProviderLookupEdit);
            DataLayoutControl1.DataSource = ReferrersBindingSource;
            DataLayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { ItemForReferrerGUID, ItemForReferrerTitleDescription, ItemForReferrerCreated, ItemForReferrerFullName, ItemForReferrerLastFirstName, ItemForReferrerSuburb, ItemForReferrerPostcode, ItemForReferrerStateRegion, ItemForReferrerFullNameAndTitle });
            DataLayoutControl1.Location = new System.Drawing.Point(12, 225);
            DataLayoutControl1.Name = "DataLayoutControl1";
            DataLayoutControl1.Root = LayoutControlGroup2;
            DataLayoutControl1.Size = new System.Drawing.Size(717, 305);
            DataLayoutControl1.TabIndex = 6;
            DataLayoutControl1.Text = "DataLayoutControl1";
            // 
            // ReferrerGUIDTextEdit
            // 
            ReferrerGUIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerGUID", true));
            ReferrerGUIDTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerGUIDTextEdit.Name = "ReferrerGUIDTextEdit";
            ReferrerGUIDTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerGUIDTextEdit.StyleController = DataLayoutControl1;
            ReferrerGUIDTextEdit.TabIndex = 4;
            // 
            // ReferrerTitleGUIDLookUpEdit
            // 
            ReferrerTitleGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerTitleGUID", true));
            ReferrerTitleGUIDLookUpEdit.Location = new System.Drawing.Point(146, 12);
            ReferrerTitleGUIDLookUpEdit.Name = "ReferrerTitleGUIDLookUpEdit";
            ReferrerTitleGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ReferrerTitleGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "Name5", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Name6") });
            ReferrerTitleGUIDLookUpEdit.Properties.NullText = "<Not Selected>";
            ReferrerTitleGUIDLookUpEdit.Properties.ShowFooter = false;
            ReferrerTitleGUIDLookUpEdit.Properties.ShowHeader = false;
            ReferrerTitleGUIDLookUpEdit.Size = new System.Drawing.Size(103, 20);
            ReferrerTitleGUIDLookUpEdit.StyleController = DataLayoutControl1;
            ReferrerTitleGUIDLookUpEdit.TabIndex = 5;
            // 
            // ReferrerTitleDescriptionTextEdit
            // 
            ReferrerTitleDescriptionTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerTitleDescription", true));
            ReferrerTitleDescriptionTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerTitleDescriptionTextEdit.Name = "ReferrerTitleDescriptionTextEdit";
            ReferrerTitleDescriptionTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerTitleDescriptionTextEdit.StyleController = DataLayoutControl1;
            ReferrerTitleDescriptionTextEdit.TabIndex = 6;
            // 
            // ReferrerFirstNameTextEdit
            // 
            ReferrerFirstNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerFirstName", true));
            ReferrerFirstNameTextEdit.Location = new System.Drawing.Point(309, 12);
            ReferrerFirstNameTextEdit.Name = "ReferrerFirstNameTextEdit";
            ReferrerFirstNameTextEdit.Size = new System.Drawing.Size(146, 20);
            ReferrerFirstNameTextEdit.StyleController = DataLayoutControl1;
            ReferrerFirstNameTextEdit.TabIndex = 7;
            // 
            // ReferrerLastNameTextEdit
            // 
            ReferrerLastNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerLastName", true));
            ReferrerLastNameTextEdit.Location = new System.Drawing.Point(514, 12);
            ReferrerLastNameTextEdit.Name = "ReferrerLastNameTextEdit";
            ReferrerLastNameTextEdit.Size = new System.Drawing.Size(191, 20);
            ReferrerLastNameTextEdit.StyleController = DataLayoutControl1;
            ReferrerLastNameTextEdit.TabIndex = 8;
            // 
            // ReferrerOrganisationTextEdit
            // 
            ReferrerOrganisationTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerOrganisation", true));
            ReferrerOrganisationTextEdit.Location = new System.Drawing.Point(146, 36);
            ReferrerOrganisationTextEdit.Name = "ReferrerOrganisationTextEdit";
            ReferrerOrganisationTextEdit.Size = new System.Drawing.Size(559, 20);
            ReferrerOrganisationTextEdit.StyleController = DataLayoutControl1;
            ReferrerOrganisationTextEdit.TabIndex = 9;
            // 
            // ReferrerCreatedDateEdit
            // 
            ReferrerCreatedDateEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerCreated", true));
            ReferrerCreatedDateEdit.EditValue = null;
            ReferrerCreatedDateEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerCreatedDateEdit.Name = "ReferrerCreatedDateEdit";
            ReferrerCreatedDateEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ReferrerCreatedDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            ReferrerCreatedDateEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerCreatedDateEdit.StyleController = DataLayoutControl1;
            ReferrerCreatedDateEdit.TabIndex = 10;
            // 
            // ReferrerFullNameTextEdit
            // 
            ReferrerFullNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerFullName", true));
            ReferrerFullNameTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerFullNameTextEdit.Name = "ReferrerFullNameTextEdit";
            ReferrerFullNameTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerFullNameTextEdit.StyleController = DataLayoutControl1;
            ReferrerFullNameTextEdit.TabIndex = 11;
            // 
            // ReferrerLastFirstNameTextEdit
            // 
            ReferrerLastFirstNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerLastFirstName", true));
            ReferrerLastFirstNameTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerLastFirstNameTextEdit.Name = "ReferrerLastFirstNameTextEdit";
            ReferrerLastFirstNameTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerLastFirstNameTextEdit.StyleController = DataLayoutControl1;
            ReferrerLastFirstNameTextEdit.TabIndex = 12;
            // 
            // ReferrerPhone1TextEdit
            // 
            ReferrerPhone1TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerPhone1", true));
            ReferrerPhone1TextEdit.Location = new System.Drawing.Point(146, 60);
            ReferrerPhone1TextEdit.Name = "ReferrerPhone1TextEdit";
            ReferrerPhone1TextEdit.Size = new System.Drawing.Size(154, 20);
            ReferrerPhone1TextEdit.StyleController = DataLayoutControl1;
            ReferrerPhone1TextEdit.TabIndex = 13;
            // 
            // ReferrerPhone2TextEdit
            // 
            ReferrerPhone2TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerPhone2", true));
            ReferrerPhone2TextEdit.Location = new System.Drawing.Point(345, 60);
            ReferrerPhone2TextEdit.Name = "ReferrerPhone2TextEdit";
            ReferrerPhone2TextEdit.Size = new System.Drawing.Size(158, 20);
            ReferrerPhone2TextEdit.StyleController = DataLayoutControl1;
            ReferrerPhone2TextEdit.TabIndex = 14;
            // 
            // ReferrerFaxTextEdit
            // 
            ReferrerFaxTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerFax", true));
            ReferrerFaxTextEdit.Location = new System.Drawing.Point(530, 60);
            ReferrerFaxTextEdit.Name = "ReferrerFaxTextEdit";
            ReferrerFaxTextEdit.Size = new System.Drawing.Size(175, 20);
            ReferrerFaxTextEdit.StyleController = DataLayoutControl1;
            ReferrerFaxTextEdit.TabIndex = 15;
            // 
            // ReferrerAddressLine1TextEdit
            // 
            ReferrerAddressLine1TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerAddressLine1", true));
            ReferrerAddressLine1TextEdit.Location = new System.Drawing.Point(146, 84);
            ReferrerAddressLine1TextEdit.Name = "ReferrerAddressLine1TextEdit";
            ReferrerAddressLine1TextEdit.Size = new System.Drawing.Size(559, 20);
            ReferrerAddressLine1TextEdit.StyleController = DataLayoutControl1;
            ReferrerAddressLine1TextEdit.TabIndex = 16;
            // 
            // ReferrerAddressLine2TextEdit
            // 
            ReferrerAddressLine2TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerAddressLine2", true));
            ReferrerAddressLine2TextEdit.Location = new System.Drawing.Point(146, 108);
            ReferrerAddressLine2TextEdit.Name = "ReferrerAddressLine2TextEdit";
            ReferrerAddressLine2TextEdit.Size = new System.Drawing.Size(559, 20);
            ReferrerAddressLine2TextEdit.StyleController = DataLayoutControl1;
            ReferrerAddressLine2TextEdit.TabIndex = 17;
            // 
            // ReferrerPostcodeGUIDLookUpEdit
            // 
            ReferrerPostcodeGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "Postcode!Key", true));
            ReferrerPostcodeGUIDLookUpEdit.Location = new System.Drawing.Point(146, 132);
            ReferrerPostcodeGUIDLookUpEdit.Name = "ReferrerPostcodeGUIDLookUpEdit";
            ReferrerPostcodeGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ReferrerPostcodeGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Name9", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 100, "Name7"), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode", 40, "Name8") });
            ReferrerPostcodeGUIDLookUpEdit.Properties.NullText = "<Not Selected>";
            ReferrerPostcodeGUIDLookUpEdit.Properties.ShowFooter = false;
            ReferrerPostcodeGUIDLookUpEdit.Properties.ShowHeader = false;
            ReferrerPostcodeGUIDLookUpEdit.Size = new System.Drawing.Size(210, 20);
            ReferrerPostcodeGUIDLookUpEdit.StyleController = DataLayoutControl1;
            ReferrerPostcodeGUIDLookUpEdit.TabIndex = 18;
            // 
            // ReferrerProviderIDTextEdit
            // 
            ReferrerProviderIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerProviderID", true));
            ReferrerProviderIDTextEdit.Location = new System.Drawing.Point(146, 156);
            ReferrerProviderIDTextEdit.Name = "ReferrerProviderIDTextEdit";
            ReferrerProviderIDTextEdit.Size = new System.Drawing.Size(210, 20);
            ReferrerProviderIDTextEdit.StyleController = DataLayoutControl1;
            ReferrerProviderIDTextEdit.TabIndex = 19;
            // 
            // ReferrerSuburbTextEdit
            // 
            ReferrerSuburbTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerSuburb", true));
            ReferrerSuburbTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerSuburbTextEdit.Name = "ReferrerSuburbTextEdit";
            ReferrerSuburbTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerSuburbTextEdit.StyleController = DataLayoutControl1;
            ReferrerSuburbTextEdit.TabIndex = 20;
            // 
            // ReferrerPostcodeTextEdit
            // 
            ReferrerPostcodeTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerPostcode", true));
            ReferrerPostcodeTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerPostcodeTextEdit.Name = "ReferrerPostcodeTextEdit";
            ReferrerPostcodeTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerPostcodeTextEdit.StyleController = DataLayoutControl1;
            ReferrerPostcodeTextEdit.TabIndex = 21;
            // 
            // ReferrerStateRegionTextEdit
            // 
            ReferrerStateRegionTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerStateRegion", true));
            ReferrerStateRegionTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerStateRegionTextEdit.Name = "ReferrerStateRegionTextEdit";
            ReferrerStateRegionTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerStateRegionTextEdit.StyleController = DataLayoutControl1;
            ReferrerStateRegionTextEdit.TabIndex = 23;
            // 
            // ReferrerEmailTextEdit
            // 
            ReferrerEmailTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerEmail", true));
            ReferrerEmailTextEdit.Location = new System.Drawing.Point(494, 132);
            ReferrerEmailTextEdit.Name = "ReferrerEmailTextEdit";
            ReferrerEmailTextEdit.Size = new System.Drawing.Size(211, 20);
            ReferrerEmailTextEdit.StyleController = DataLayoutControl1;
            ReferrerEmailTextEdit.TabIndex = 24;
            // 
            // ReferrerFullNameAndTitleTextEdit
            // 
            ReferrerFullNameAndTitleTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerFullNameAndTitle", true));
            ReferrerFullNameAndTitleTextEdit.Location = new System.Drawing.Point(0, 0);
            ReferrerFullNameAndTitleTextEdit.Name = "ReferrerFullNameAndTitleTextEdit";
            ReferrerFullNameAndTitleTextEdit.Size = new System.Drawing.Size(0, 20);
            ReferrerFullNameAndTitleTextEdit.StyleController = DataLayoutControl1;
            ReferrerFullNameAndTitleTextEdit.TabIndex = 25;
            // 
            // ReferralSourceGUIDLookUpEdit
            // 
            ReferralSourceGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferralSourceGUID", true));
            ReferralSourceGUIDLookUpEdit.Location = new System.Drawing.Point(494, 156);
            ReferralSourceGUIDLookUpEdit.Name = "ReferralSourceGUIDLookUpEdit";
            ReferralSourceGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ReferralSourceGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceGUID", "Name10", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "Name11") });
            ReferralSourceGUIDLookUpEdit.Properties.NullText = "<Not Selected>";
            ReferralSourceGUIDLookUpEdit.Properties.ShowFooter = false;
            ReferralSourceGUIDLookUpEdit.Properties.ShowHeader = false;
            ReferralSourceGUIDLookUpEdit.Size = new System.Drawing.Size(211, 20);
            ReferralSourceGUIDLookUpEdit.StyleController = DataLayoutControl1;
            ReferralSourceGUIDLookUpEdit.TabIndex = 26;
            // 
            // ArgusEmailAddressTextEdit
            // 
            ArgusEmailAddressTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ArgusEmailAddress", true));
            ArgusEmailAddressTextEdit.Location = new System.Drawing.Point(146, 204);
            ArgusEmailAddressTextEdit.Name = "ArgusEmailAddressTextEdit";
            ArgusEmailAddressTextEdit.Size = new System.Drawing.Size(210, 20);
            ArgusEmailAddressTextEdit.StyleController = DataLayoutControl1;
            ArgusEmailAddressTextEdit.TabIndex = 27;
            // 
            // ReferralNetUserIDTextEdit
            // 
            ReferralNetUserIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferralNetUserID", true));
            ReferralNetUserIDTextEdit.Location = new System.Drawing.Point(146, 228);
            ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit";
            ReferralNetUserIDTextEdit.Size = new System.Drawing.Size(210, 20);
            ReferralNetUserIDTextEdit.StyleController = DataLayoutControl1;
            ReferralNetUserIDTextEdit.TabIndex = 29;
            // 
            // VelviTiaUserIDTextEdit
            // 
            VelviTiaUserIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "VelviTiaUserID", true));
            VelviTiaUserIDTextEdit.Location = new System.Drawing.Point(146, 252);
            VelviTiaUserIDTextEdit.Name = "VelviTiaUserIDTextEdit";
            VelviTiaUserIDTextEdit.Size = new System.Drawing.Size(210, 20);
            VelviTiaUserIDTextEdit.StyleController = DataLayoutControl1;
            VelviTiaUserIDTextEdit.TabIndex = 30;
            // 
            // ReferrerSecureMessagingProviderLookupEdit
            // 
            ReferrerSecureMessagingProviderLookupEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", ReferrersBindingSource, "ReferrerSecureMessagingProvider", true));
            ReferrerSecureMessagingProviderLookupEdit.Location = new System.Drawing.Point(146, 180);
            ReferrerSecureMessagingProviderLookupEdit.Name = "ReferrerSecureMessagingProviderLookupEdit";
            ReferrerSecureMessagingProviderLookupEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ReferrerSecureMessagingProviderLookupEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name12", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SecureMessagingProvider", "Name13"), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("SecureMessagingProviderName", 100, "Name3") });
            ReferrerSecureMessagingProviderLookupEdit.Properties.NullText = "<Not Selected>";
            ReferrerSecureMessagingProviderLookupEdit.Properties.PopupSizeable = false;
            ReferrerSecureMessagingProviderLookupEdit.Properties.ShowFooter = false;
            ReferrerSecureMessagingProviderLookupEdit.Properties.ShowHeader = false;
            ReferrerSecureMessagingProviderLookupEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard;
            ReferrerSecureMessagingProviderLookupEdit.Size = new System.Drawing.Size(210, 20);
            ReferrerSecureMessagingProviderLookupEdit.StyleController = DataLayoutControl1;
            ReferrerSecureMessagingProviderLookupEdit.TabIndex = 28;
            ReferrerSecureMessagingProviderLookupEdit.TabStop = false;
            // 
            // ItemForReferrerGUID
            // 
            ItemForReferrerGUID.Control = ReferrerGUIDTextEdit;
            ItemForReferrerGUID.CustomizationFormText = "Referrer GUID";
            ItemForReferrerGUID.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerGUID.Name = "ItemForReferrerGUID";
            ItemForReferrerGUID.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerGUID.Text = "Referrer GUID";
            ItemForReferrerGUID.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerTitleDescription
            // 
            ItemForReferrerTitleDescription.Control = ReferrerTitleDescriptionTextEdit;
            ItemForReferrerTitleDescription.CustomizationFormText = "Title";
            ItemForReferrerTitleDescription.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerTitleDescription.Name = "ItemForReferrerTitleDescription";
            ItemForReferrerTitleDescription.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerTitleDescription.Text = "Title";
            ItemForReferrerTitleDescription.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerCreated
            // 
            ItemForReferrerCreated.Control = ReferrerCreatedDateEdit;
            ItemForReferrerCreated.CustomizationFormText = "Referrer Created";
            ItemForReferrerCreated.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerCreated.Name = "ItemForReferrerCreated";
            ItemForReferrerCreated.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerCreated.Text = "Referrer Created";
            ItemForReferrerCreated.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerFullName
            // 
            ItemForReferrerFullName.Control = ReferrerFullNameTextEdit;
            ItemForReferrerFullName.CustomizationFormText = "Referrer Full Name";
            ItemForReferrerFullName.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerFullName.Name = "ItemForReferrerFullName";
            ItemForReferrerFullName.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerFullName.Text = "Referrer Full Name";
            ItemForReferrerFullName.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerLastFirstName
            // 
            ItemForReferrerLastFirstName.Control = ReferrerLastFirstNameTextEdit;
            ItemForReferrerLastFirstName.CustomizationFormText = "Referrer Last First Name";
            ItemForReferrerLastFirstName.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerLastFirstName.Name = "ItemForReferrerLastFirstName";
            ItemForReferrerLastFirstName.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerLastFirstName.Text = "Referrer Last First Name";
            ItemForReferrerLastFirstName.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerSuburb
            // 
            ItemForReferrerSuburb.Control = ReferrerSuburbTextEdit;
            ItemForReferrerSuburb.CustomizationFormText = "Suburb";
            ItemForReferrerSuburb.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerSuburb.Name = "ItemForReferrerSuburb";
            ItemForReferrerSuburb.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerSuburb.Text = "Suburb";
            ItemForReferrerSuburb.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerPostcode
            // 
            ItemForReferrerPostcode.Control = ReferrerPostcodeTextEdit;
            ItemForReferrerPostcode.CustomizationFormText = "Postcode";
            ItemForReferrerPostcode.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerPostcode.Name = "ItemForReferrerPostcode";
            ItemForReferrerPostcode.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerPostcode.Text = "Postcode";
            ItemForReferrerPostcode.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerStateRegion
            // 
            ItemForReferrerStateRegion.Control = ReferrerStateRegionTextEdit;
            ItemForReferrerStateRegion.CustomizationFormText = "State Region";
            ItemForReferrerStateRegion.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerStateRegion.Name = "ItemForReferrerStateRegion";
            ItemForReferrerStateRegion.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerStateRegion.Text = "State Region";
            ItemForReferrerStateRegion.TextSize = new System.Drawing.Size(50, 20);
            // 
            // ItemForReferrerFullNameAndTitle
            // 
            ItemForReferrerFullNameAndTitle.Control = ReferrerFullNameAndTitleTextEdit;
            ItemForReferrerFullNameAndTitle.CustomizationFormText = "Referrer Full Name And Title";
            ItemForReferrerFullNameAndTitle.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerFullNameAndTitle.Name = "ItemForReferrerFullNameAndTitle";
            ItemForReferrerFullNameAndTitle.Size = new System.Drawing.Size(0, 0);
            ItemForReferrerFullNameAndTitle.Text = "Referrer Full Name And Title";
            ItemForReferrerFullNameAndTitle.TextSize = new System.Drawing.Size(50, 20);
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2";
            LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup2.GroupBordersVisible = false;
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlGroup3, LayoutControlGroup4 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup2.Size = new System.Drawing.Size(717, 305);
            LayoutControlGroup2.TextVisible = false;
            // 
            // LayoutControlGroup3
            // 
            LayoutControlGroup3.AllowDrawBackground = false;
            LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup0";
            LayoutControlGroup3.GroupBordersVisible = false;
            LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { ItemForReferrerTitleGUID, ItemForReferrerOrganisation, ItemForReferrerPhone1, ItemForReferrerAddressLine1, ItemForReferrerAddressLine2, ItemForReferrerPostcodeGUID, ItemForReferrerProviderID, ItemForArgusEmailAddress, ItemForReferrerSecureMessagingProvider, ItemForReferrerFirstName, ItemForReferrerLastName, ItemForReferrerPhone2, ItemForReferrerFax, ItemForReferrerEmail, ItemForReferralSourceGUID, EmptySpaceItem1, EmptySpaceItem2 });
            LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup3.Name = "autoGeneratedGroup0";
            LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup3.Size = new System.Drawing.Size(697, 216);
            // 
            // ItemForReferrerTitleGUID
            // 
            ItemForReferrerTitleGUID.Control = ReferrerTitleGUIDLookUpEdit;
            ItemForReferrerTitleGUID.CustomizationFormText = "Title";
            ItemForReferrerTitleGUID.Location = new System.Drawing.Point(0, 0);
            ItemForReferrerTitleGUID.Name = "ItemForReferrerTitleGUID";
            ItemForReferrerTitleGUID.Size = new System.Drawing.Size(241, 24);
            ItemForReferrerTitleGUID.Text = "Title";
            ItemForReferrerTitleGUID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerOrganisation
            // 
            ItemForReferrerOrganisation.Control = ReferrerOrganisationTextEdit;
            ItemForReferrerOrganisation.CustomizationFormText = "Organisation";
            ItemForReferrerOrganisation.Location = new System.Drawing.Point(0, 24);
            ItemForReferrerOrganisation.Name = "ItemForReferrerOrganisation";
            ItemForReferrerOrganisation.Size = new System.Drawing.Size(697, 24);
            ItemForReferrerOrganisation.Text = "Organisation";
            ItemForReferrerOrganisation.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerPhone1
            // 
            ItemForReferrerPhone1.Control = ReferrerPhone1TextEdit;
            ItemForReferrerPhone1.CustomizationFormText = "Phone1";
            ItemForReferrerPhone1.Location = new System.Drawing.Point(0, 48);
            ItemForReferrerPhone1.Name = "ItemForReferrerPhone1";
            ItemForReferrerPhone1.Size = new System.Drawing.Size(292, 24);
            ItemForReferrerPhone1.Text = "Phone1";
            ItemForReferrerPhone1.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerAddressLine1
            // 
            ItemForReferrerAddressLine1.Control = ReferrerAddressLine1TextEdit;
            ItemForReferrerAddressLine1.CustomizationFormText = "Address Line1";
            ItemForReferrerAddressLine1.Location = new System.Drawing.Point(0, 72);
            ItemForReferrerAddressLine1.Name = "ItemForReferrerAddressLine1";
            ItemForReferrerAddressLine1.Size = new System.Drawing.Size(697, 24);
            ItemForReferrerAddressLine1.Text = "Address Line1";
            ItemForReferrerAddressLine1.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerAddressLine2
            // 
            ItemForReferrerAddressLine2.Control = ReferrerAddressLine2TextEdit;
            ItemForReferrerAddressLine2.CustomizationFormText = "Address Line2";
            ItemForReferrerAddressLine2.Location = new System.Drawing.Point(0, 96);
            ItemForReferrerAddressLine2.Name = "ItemForReferrerAddressLine2";
            ItemForReferrerAddressLine2.Size = new System.Drawing.Size(697, 24);
            ItemForReferrerAddressLine2.Text = "Address Line2";
            ItemForReferrerAddressLine2.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerPostcodeGUID
            // 
            ItemForReferrerPostcodeGUID.Control = ReferrerPostcodeGUIDLookUpEdit;
            ItemForReferrerPostcodeGUID.CustomizationFormText = "Postcode";
            ItemForReferrerPostcodeGUID.Location = new System.Drawing.Point(0, 120);
            ItemForReferrerPostcodeGUID.Name = "ItemForReferrerPostcodeGUID";
            ItemForReferrerPostcodeGUID.Size = new System.Drawing.Size(348, 24);
            ItemForReferrerPostcodeGUID.Text = "Suburb/Postcode";
            ItemForReferrerPostcodeGUID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerProviderID
            // 
            ItemForReferrerProviderID.Control = ReferrerProviderIDTextEdit;
            ItemForReferrerProviderID.CustomizationFormText = "Provider ID";
            ItemForReferrerProviderID.Location = new System.Drawing.Point(0, 144);
            ItemForReferrerProviderID.Name = "ItemForReferrerProviderID";
            ItemForReferrerProviderID.Size = new System.Drawing.Size(348, 24);
            ItemForReferrerProviderID.Text = "Provider ID";
            ItemForReferrerProviderID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForArgusEmailAddress
            // 
            ItemForArgusEmailAddress.Control = ArgusEmailAddressTextEdit;
            ItemForArgusEmailAddress.CustomizationFormText = "Argus Email Address";
            ItemForArgusEmailAddress.Location = new System.Drawing.Point(0, 192);
            ItemForArgusEmailAddress.Name = "ItemForArgusEmailAddress";
            ItemForArgusEmailAddress.Size = new System.Drawing.Size(348, 24);
            ItemForArgusEmailAddress.Text = "Argus ID";
            ItemForArgusEmailAddress.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerSecureMessagingProvider
            // 
            ItemForReferrerSecureMessagingProvider.Control = ReferrerSecureMessagingProviderLookupEdit;
            ItemForReferrerSecureMessagingProvider.CustomizationFormText = "Secure Messaging Provider";
            ItemForReferrerSecureMessagingProvider.Location = new System.Drawing.Point(0, 168);
            ItemForReferrerSecureMessagingProvider.Name = "ItemForReferrerSecureMessagingProvider";
            ItemForReferrerSecureMessagingProvider.Size = new System.Drawing.Size(348, 24);
            ItemForReferrerSecureMessagingProvider.Text = "Secure Messaging Provider";
            ItemForReferrerSecureMessagingProvider.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferrerFirstName
            // 
            ItemForReferrerFirstName.Control = ReferrerFirstNameTextEdit;
            ItemForReferrerFirstName.CustomizationFormText = "First Name";
            ItemForReferrerFirstName.Location = new System.Drawing.Point(241, 0);
            ItemForReferrerFirstName.Name = "ItemForReferrerFirstName";
            ItemForReferrerFirstName.Size = new System.Drawing.Size(206, 24);
            ItemForReferrerFirstName.Text = "First Name";
            ItemForReferrerFirstName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            ItemForReferrerFirstName.TextSize = new System.Drawing.Size(51, 13);
            ItemForReferrerFirstName.TextToControlDistance = 5;
            // 
            // ItemForReferrerLastName
            // 
            ItemForReferrerLastName.Control = ReferrerLastNameTextEdit;
            ItemForReferrerLastName.CustomizationFormText = "Last Name";
            ItemForReferrerLastName.Location = new System.Drawing.Point(447, 0);
            ItemForReferrerLastName.Name = "ItemForReferrerLastName";
            ItemForReferrerLastName.Size = new System.Drawing.Size(250, 24);
            ItemForReferrerLastName.Text = "Last Name";
            ItemForReferrerLastName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            ItemForReferrerLastName.TextSize = new System.Drawing.Size(50, 13);
            ItemForReferrerLastName.TextToControlDistance = 5;
            // 
            // ItemForReferrerPhone2
            // 
            ItemForReferrerPhone2.Control = ReferrerPhone2TextEdit;
            ItemForReferrerPhone2.CustomizationFormText = "Phone2";
            ItemForReferrerPhone2.Location = new System.Drawing.Point(292, 48);
            ItemForReferrerPhone2.Name = "ItemForReferrerPhone2";
            ItemForReferrerPhone2.Size = new System.Drawing.Size(203, 24);
            ItemForReferrerPhone2.Text = "Phone2";
            ItemForReferrerPhone2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            ItemForReferrerPhone2.TextSize = new System.Drawing.Size(36, 13);
            ItemForReferrerPhone2.TextToControlDistance = 5;
            // 
            // ItemForReferrerFax
            // 
            ItemForReferrerFax.Control = ReferrerFaxTextEdit;
            ItemForReferrerFax.CustomizationFormText = "Fax";
            ItemForReferrerFax.Location = new System.Drawing.Point(495, 48);
            ItemForReferrerFax.Name = "ItemForReferrerFax";
            ItemForReferrerFax.Size = new System.Drawing.Size(202, 24);
            ItemForReferrerFax.Text = "Fax";
            ItemForReferrerFax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            ItemForReferrerFax.TextSize = new System.Drawing.Size(18, 13);
            ItemForReferrerFax.TextToControlDistance = 5;
            // 
            // ItemForReferrerEmail
            // 
            ItemForReferrerEmail.Control = ReferrerEmailTextEdit;
            ItemForReferrerEmail.CustomizationFormText = "Email Address";
            ItemForReferrerEmail.Location = new System.Drawing.Point(348, 120);
            ItemForReferrerEmail.Name = "ItemForReferrerEmail";
            ItemForReferrerEmail.Size = new System.Drawing.Size(349, 24);
            ItemForReferrerEmail.Text = "Email Address";
            ItemForReferrerEmail.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForReferralSourceGUID
            // 
            ItemForReferralSourceGUID.Control = ReferralSourceGUIDLookUpEdit;
            ItemForReferralSourceGUID.CustomizationFormText = "Referral Source";
            ItemForReferralSourceGUID.Location = new System.Drawing.Point(348, 144);
            ItemForReferralSourceGUID.Name = "ItemForReferralSourceGUID";
            ItemForReferralSourceGUID.Size = new System.Drawing.Size(349, 24);
            ItemForReferralSourceGUID.Text = "Referral Source";
            ItemForReferralSourceGUID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(348, 168);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(349, 24);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new System.Drawing.Point(348, 192);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(349, 24);
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup4
            // 
            LayoutControlGroup4.AllowDrawBackground = false;
            LayoutControlGroup4.CustomizationFormText = "autoGeneratedGroup1";
            LayoutControlGroup4.GroupBordersVisible = false;
            LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { ItemForReferralNetUserID, ItemForVelviTiaUserID, EmptySpaceItem3, EmptySpaceItem4 });
            LayoutControlGroup4.Location = new System.Drawing.Point(0, 216);
            LayoutControlGroup4.Name = "autoGeneratedGroup1";
            LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup4.Size = new System.Drawing.Size(697, 69);
            // 
            // ItemForReferralNetUserID
            // 
            ItemForReferralNetUserID.Control = ReferralNetUserIDTextEdit;
            ItemForReferralNetUserID.CustomizationFormText = "Referral Net User ID";
            ItemForReferralNetUserID.Location = new System.Drawing.Point(0, 0);
            ItemForReferralNetUserID.Name = "ItemForReferralNetUserID";
            ItemForReferralNetUserID.Size = new System.Drawing.Size(348, 24);
            ItemForReferralNetUserID.Text = "Referral Net User ID";
            ItemForReferralNetUserID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // ItemForVelviTiaUserID
            // 
            ItemForVelviTiaUserID.Control = VelviTiaUserIDTextEdit;
            ItemForVelviTiaUserID.CustomizationFormText = "VelviTia User ID";
            ItemForVelviTiaUserID.Location = new System.Drawing.Point(0, 24);
            ItemForVelviTiaUserID.Name = "ItemForVelviTiaUserID";
            ItemForVelviTiaUserID.Size = new System.Drawing.Size(348, 45);
            ItemForVelviTiaUserID.Text = "VelviTia User ID";
            ItemForVelviTiaUserID.TextSize = new System.Drawing.Size(129, 13);
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            EmptySpaceItem3.Location = new System.Drawing.Point(348, 0);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new System.Drawing.Size(349, 24);
            EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            EmptySpaceItem4.AllowHotTrack = false;
            EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            EmptySpaceItem4.Location = new System.Drawing.Point(348, 24);
            EmptySpaceItem4.Name = "EmptySpaceItem4";
            EmptySpaceItem4.Size = new System.Drawing.Size(349, 45);
            EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // grdAddress
            // 
            grdAddress.DataSource = ReferrersBindingSource;
            grdAddress.Location = new System.Drawing.Point(12, 12);
            grdAddress.MainView = gvAddress;
            grdAddress.Name = "grdAddress";
            grdAddress.Size = new System.Drawing.Size(717, 209);
            grdAddress.TabIndex = 5;
            grdAddress.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { gvAddress });
            // 
            // gvAddress
            // 
            gvAddress.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { colReferrerGUID, colReferrerTitleGUID, colReferrerTitleDescription, colReferrerFirstName, colReferrerLastName, colReferrerOrganisation, colReferrerCreated, colReferrerFullName, colReferrerLastFirstName, colReferrerPhone1, colReferrerPhone2, colReferrerFax, colReferrerAddressLine1, colReferrerAddressLine2, colReferrerPostcodeGUID, colReferrerProviderID, colReferrerSuburb, colReferrerPostcode, colReferrerStateID, colReferrerStateRegion, colReferrerEmail, colReferrerFullNameAndTitle, colReferralSourceGUID, colArgusEmailAddress, colReferrerSecureMessagingProvider, colReferralNetUserID, colVelviTiaUserID });
            gvAddress.GridControl = grdAddress;
            gvAddress.Name = "gvAddress";
            gvAddress.OptionsBehavior.Editable = false;
            gvAddress.OptionsCustomization.AllowFilter = false;
            gvAddress.OptionsView.ShowAutoFilterRow = true;
            gvAddress.OptionsView.ShowGroupPanel = false;
            // 
            // colReferrerGUID
            // 
            colReferrerGUID.FieldName = "ReferrerGUID";
            colReferrerGUID.Name = "colReferrerGUID";
            // 
            // colReferrerTitleGUID
            // 
            colReferrerTitleGUID.FieldName = "ReferrerTitleGUID";
            colReferrerTitleGUID.Name = "colReferrerTitleGUID";
            // 
            // colReferrerTitleDescription
            // 
            colReferrerTitleDescription.Caption = "Title";
            colReferrerTitleDescription.FieldName = "ReferrerTitleDescription";
            colReferrerTitleDescription.Name = "colReferrerTitleDescription";
            colReferrerTitleDescription.Visible = true;
            colReferrerTitleDescription.VisibleIndex = 0;
            // 
            // colReferrerFirstName
            // 
            colReferrerFirstName.Caption = "First";
            colReferrerFirstName.FieldName = "ReferrerFirstName";
            colReferrerFirstName.Name = "colReferrerFirstName";
            colReferrerFirstName.Visible = true;
            colReferrerFirstName.VisibleIndex = 1;
            // 
            // colReferrerLastName
            // 
            colReferrerLastName.Caption = "Last";
            colReferrerLastName.FieldName = "ReferrerLastName";
            colReferrerLastName.Name = "colReferrerLastName";
            colReferrerLastName.Visible = true;
            colReferrerLastName.VisibleIndex = 2;
            // 
            // colReferrerOrganisation
            // 
            colReferrerOrganisation.Caption = "Organisation";
            colReferrerOrganisation.FieldName = "ReferrerOrganisation";
            colReferrerOrganisation.Name = "colReferrerOrganisation";
            colReferrerOrganisation.Visible = true;
            colReferrerOrganisation.VisibleIndex = 3;
            // 
            // colReferrerCreated
            // 
            colReferrerCreated.FieldName = "ReferrerCreated";
            colReferrerCreated.Name = "colReferrerCreated";
            // 
            // colReferrerFullName
            // 
            colReferrerFullName.FieldName = "ReferrerFullName";
            colReferrerFullName.Name = "colReferrerFullName";
            // 
            // colReferrerLastFirstName
            // 
            colReferrerLastFirstName.FieldName = "ReferrerLastFirstName";
            colReferrerLastFirstName.Name = "colReferrerLastFirstName";
            // 
            // colReferrerPhone1
            // 
            colReferrerPhone1.FieldName = "ReferrerPhone1";
            colReferrerPhone1.Name = "colReferrerPhone1";
            // 
            // colReferrerPhone2
            // 
            colReferrerPhone2.FieldName = "ReferrerPhone2";
            colReferrerPhone2.Name = "colReferrerPhone2";
            // 
            // colReferrerFax
            // 
            colReferrerFax.FieldName = "ReferrerFax";
            colReferrerFax.Name = "colReferrerFax";
            // 
            // colReferrerAddressLine1
            // 
            colReferrerAddressLine1.FieldName = "ReferrerAddressLine1";
            colReferrerAddressLine1.Name = "colReferrerAddressLine1";
            // 
            // colReferrerAddressLine2
            // 
            colReferrerAddressLine2.FieldName = "ReferrerAddressLine2";
            colReferrerAddressLine2.Name = "colReferrerAddressLine2";
            // 
            // colReferrerPostcodeGUID
            // 
            colReferrerPostcodeGUID.FieldName = "ReferrerPostcodeGUID";
            colReferrerPostcodeGUID.Name = "colReferrerPostcodeGUID";
            // 
            // colReferrerProviderID
            // 
            colReferrerProviderID.Caption = "Provider ID";
            colReferrerProviderID.FieldName = "ReferrerProviderID";
            colReferrerProviderID.Name = "colReferrerProviderID";
            colReferrerProviderID.Visible = true;
            colReferrerProviderID.VisibleIndex = 4;
            // 
            // colReferrerSuburb
            // 
            colReferrerSuburb.FieldName = "ReferrerSuburb";
            colReferrerSuburb.Name = "colReferrerSuburb";
            // 
            // colReferrerPostcode
            // 
            colReferrerPostcode.FieldName = "ReferrerPostcode";
            colReferrerPostcode.Name = "colReferrerPostcode";
            // 
            // colReferrerStateID
            // 
            colReferrerStateID.FieldName = "ReferrerStateID";
            colReferrerStateID.Name = "colReferrerStateID";
            // 
            // colReferrerStateRegion
            // 
            colReferrerStateRegion.FieldName = "ReferrerStateRegion";
            colReferrerStateRegion.Name = "colReferrerStateRegion";
            // 
            // colReferrerEmail
            // 
            colReferrerEmail.FieldName = "ReferrerEmail";
            colReferrerEmail.Name = "colReferrerEmail";
            // 
            // colReferrerFullNameAndTitle
            // 
            colReferrerFullNameAndTitle.FieldName = "ReferrerFullNameAndTitle";
            colReferrerFullNameAndTitle.Name = "colReferrerFullNameAndTitle";
            // 
            // colReferralSourceGUID
            // 
            colReferralSourceGUID.FieldName = "ReferralSourceGUID";
            colReferralSourceGUID.Name = "colReferralSourceGUID";
            // 
            // colArgusEmailAddress
            // 
            colArgusEmailAddress.FieldName = "ArgusEmailAddress";
            colArgusEmailAddress.Name = "colArgusEmailAddress";
            // 
            // colReferrerSecureMessagingProvider
            // 
            colReferrerSecureMessagingProvider.FieldName = "ReferrerSecureMessagingProvider";
            colReferrerSecureMessagingProvider.Name = "colReferrerSecureMessagingProvider";
            // 
            // colReferralNetUserID
            // 
            colReferralNetUserID.FieldName = "ReferralNetUserID";
            colReferralNetUserID.Name = "colReferralNetUserID";
            // 
            // colVelviTiaUserID
            // 
            colVelviTiaUserID.FieldName = "VelviTiaUserID";
            colVelviTiaUserID.Name = "colVelviTiaUserID";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem3, LayoutControlItem2 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            LayoutControlGroup1.Size = new System.Drawing.Size(741, 565);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = grdAddress;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(721, 213);
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = DataLayoutControl1;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new System.Drawing.Point(0, 213);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(721, 309);
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = DataNavigator1;
            LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new System.Drawing.Point(0, 522);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(721, 23);
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // BarManager1
            // 
            BarManager1.Bars.AddRange(new DevExpress.XtraBars.Bar[] { Bar1, Bar3 });
            BarManager1.DockControls.Add(barDockControlTop);
            BarManager1.DockControls.Add(barDockControlBottom);
            BarManager1.DockControls.Add(barDockControlLeft);
            BarManager1.DockControls.Add(barDockControlRight);
            BarManager1.Form = this;
            BarManager1.Items.AddRange(new DevExpress.XtraBars.BarItem[] { barbtnitmNew, barbtnitmDelete, barbtnitmSend, barbtnitmCancel, barbtnitmSave, baritmReferrerInfo });
            BarManager1.MaxItemId = 7;
            BarManager1.StatusBar = Bar3;
            // 
            // Bar1
            // 
            Bar1.BarName = "Tools";
            Bar1.DockCol = 0;
            Bar1.DockRow = 0;
            Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            Bar1.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] { new DevExpress.XtraBars.LinkPersistInfo(barbtnitmNew), new DevExpress.XtraBars.LinkPersistInfo(barbtnitmDelete), new DevExpress.XtraBars.LinkPersistInfo(barbtnitmSave), new DevExpress.XtraBars.LinkPersistInfo(barbtnitmSend, true), new DevExpress.XtraBars.LinkPersistInfo(barbtnitmCancel, true), new DevExpress.XtraBars.LinkPersistInfo(baritmReferrerInfo) });
            Bar1.OptionsBar.AllowQuickCustomization = false;
            Bar1.OptionsBar.DrawDragBorder = false;
            Bar1.OptionsBar.UseWholeRow = true;
            Bar1.Text = "Address Book";
            // 
            // barbtnitmNew
            // 
            barbtnitmNew.Caption = "New...";
            barbtnitmNew.Id = 1;
            barbtnitmNew.ImageOptions.LargeImage = My.Resources.Resources.administrator_add_32;
            barbtnitmNew.MinSize = new System.Drawing.Size(100, 0);
            barbtnitmNew.Name = "barbtnitmNew";
            // 
            // barbtnitmDelete
            // 
            barbtnitmDelete.Caption = "Delete...";
            barbtnitmDelete.Id = 2;
            barbtnitmDelete.ImageOptions.LargeImage = My.Resources.Resources.administrator_delete_32;
            barbtnitmDelete.MinSize = new System.Drawing.Size(80, 0);
            barbtnitmDelete.Name = "barbtnitmDelete";
            // 
            // barbtnitmSave
            // 
            barbtnitmSave.Caption = "Save";
            barbtnitmSave.Enabled = false;
            barbtnitmSave.Id = 5;
            barbtnitmSave.ImageOptions.DisabledLargeImage = My.Resources.Resources.administrator_save_32_d;
            barbtnitmSave.ImageOptions.LargeImage = My.Resources.Resources.administrator_save_32;
            barbtnitmSave.MinSize = new System.Drawing.Size(100, 0);
            barbtnitmSave.Name = "barbtnitmSave";
            // 
            // barbtnitmSend
            // 
            barbtnitmSend.Caption = "Send To Selected";
            barbtnitmSend.Id = 3;
            barbtnitmSend.ImageOptions.LargeImage = My.Resources.Resources.administrator_next_32;
            barbtnitmSend.MinSize = new System.Drawing.Size(100, 0);
            barbtnitmSend.Name = "barbtnitmSend";
            // 
            // barbtnitmCancel
            // 
            barbtnitmCancel.Caption = "Cancel";
            barbtnitmCancel.Id = 4;
            barbtnitmCancel.ImageOptions.LargeImage = My.Resources.Resources.cancel_24;
            barbtnitmCancel.MinSize = new System.Drawing.Size(100, 0);
            barbtnitmCancel.Name = "barbtnitmCancel";
            // 
            // baritmReferrerInfo
            // 
            baritmReferrerInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            baritmReferrerInfo.Caption = "ReferrerInfo";
            baritmReferrerInfo.Id = 6;
            baritmReferrerInfo.Name = "baritmReferrerInfo";
            baritmReferrerInfo.TextAlignment = System.Drawing.StringAlignment.Near;
            // 
            // Bar3
            // 
            Bar3.BarName = "Status bar";
            Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom;
            Bar3.DockCol = 0;
            Bar3.DockRow = 0;
            Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom;
            Bar3.OptionsBar.AllowQuickCustomization = false;
            Bar3.OptionsBar.DrawDragBorder = false;
            Bar3.OptionsBar.UseWholeRow = true;
            Bar3.Text = "Status bar";
            // 
            // barDockControlTop
            // 
            barDockControlTop.CausesValidation = false;
            barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top;
            barDockControlTop.Location = new System.Drawing.Point(0, 0);
            barDockControlTop.Manager = BarManager1;
            barDockControlTop.Size = new System.Drawing.Size(741, 62);
            // 
            // barDockControlBottom
            // 
            barDockControlBottom.CausesValidation = false;
            barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            barDockControlBottom.Location = new System.Drawing.Point(0, 627);
            barDockControlBottom.Manager = BarManager1;
            barDockControlBottom.Size = new System.Drawing.Size(741, 18);
            // 
            // barDockControlLeft
            // 
            barDockControlLeft.CausesValidation = false;
            barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left;
            barDockControlLeft.Location = new System.Drawing.Point(0, 62);
            barDockControlLeft.Manager = BarManager1;
            barDockControlLeft.Size = new System.Drawing.Size(0, 565);
            // 
            // barDockControlRight
            // 
            barDockControlRight.CausesValidation = false;
            barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right;
            barDockControlRight.Location = new System.Drawing.Point(741, 62);
            barDockControlRight.Manager = BarManager1;
            barDockControlRight.Size = new System.Drawing.Size(0, 565);
            // 
            // SelectRecipient
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(741, 645);
            Controls.Add(LayoutControl1);
            Controls.Add(barDockControlLeft);
            Controls.Add(barDockControlRight);
            Controls.Add(barDockControlBottom);
            Controls.Add(barDockControlTop);
            Name = "SelectRecipient";
            Text = "Select Recipient";
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)ReferrersBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)XpCollection1).EndInit();
            ((System.ComponentModel.ISupportInitialize)DataLayoutControl1).EndInit();
            DataLayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)ReferrerGUIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerTitleGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerTitleDescriptionTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFirstNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerLastNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerOrganisationTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerCreatedDateEdit.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerCreatedDateEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFullNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerLastFirstNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPhone1TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPhone2TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFaxTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerAddressLine1TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerAddressLine2TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPostcodeGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerProviderIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerSuburbTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerPostcodeTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerStateRegionTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerEmailTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerFullNameAndTitleTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferralSourceGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ArgusEmailAddressTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferralNetUserIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)VelviTiaUserIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ReferrerSecureMessagingProviderLookupEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerTitleDescription).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerCreated).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFullName).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerLastFirstName).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerSuburb).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPostcode).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerStateRegion).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFullNameAndTitle).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerTitleGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerOrganisation).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPhone1).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerAddressLine1).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerAddressLine2).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPostcodeGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerProviderID).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForArgusEmailAddress).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerSecureMessagingProvider).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFirstName).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerLastName).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerPhone2).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerFax).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferrerEmail).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferralSourceGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForReferralNetUserID).EndInit();
            ((System.ComponentModel.ISupportInitialize)ItemForVelviTiaUserID).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)grdAddress).EndInit();
            ((System.ComponentModel.ISupportInitialize)gvAddress).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)BarManager1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
