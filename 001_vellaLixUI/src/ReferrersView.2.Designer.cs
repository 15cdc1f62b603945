namespace vellaLix.UI
{
    public partial class ReferrersView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IReferrers, IMaintenanceControlGrid
    {
        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.XtraGrid.GridFormatRule FormatConditionRule1 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            this.colIsInactive = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkInactive = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
            this.ReferrersBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.XpCollection1 = new DevExpress.Xpo.XPCollection(this.components);
            this.gvReferrers = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colReferrerGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerLastFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRefOrganisation = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnEdit = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.ddTitle = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.ddReferralSource = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.gvPrint = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colReferrerGUID1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerLastName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerOrganisation = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerCreated = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerPhone1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerPhone2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerFax = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerAddressLine1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerAddressLine2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerProviderID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerEmail = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferralSourceGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerTitleGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.GridColumn2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colArgusEmailAddress = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerSecureMessagingProvider = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferralNetUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colVelviTiaUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerInactive = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerATAPSCode = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerATAPSType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerFullName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerLastFirstName1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerPostcode = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerSuburb = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerStateRegion = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferrerTitleText = new DevExpress.XtraGrid.Columns.GridColumn();
            this.DataLayoutControl1 = new DevExpress.XtraDataLayout.DataLayoutControl();
            this.rgrpPostcodeStateLookup = new DevExpress.XtraEditors.RadioGroup();
            this.txtHPII = new DevExpress.XtraEditors.TextEdit();
            this.txtHPIO = new DevExpress.XtraEditors.TextEdit();
            this.HealthLinkSearchButton = new DevExpress.XtraEditors.SimpleButton();
            this.VelviTiaSearchButton = new DevExpress.XtraEditors.SimpleButton();
            this.ReferralNetSearchButton = new DevExpress.XtraEditors.SimpleButton();
            this.ArgusSearchButton = new DevExpress.XtraEditors.SimpleButton();
            this.ReferrerFirstNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerLastNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerOrganisationTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerPhone1TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerPhone2TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerFaxTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerAddressLine1TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerAddressLine2TextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerProviderIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerEmailTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferralSourceGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.ReferrerTitleGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.PostcodeLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.ArgusEmailAddressTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferralNetUserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.HealthLinkIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.VelviTiaUserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerInactiveCheckEdit = new DevExpress.XtraEditors.CheckEdit();
            this.ReferrerATAPSTypeTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerATAPSCodeTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ReferrerSecureMessagingProviderLookupEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ItemForReferrerFirstName = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerOrganisation = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerLastName = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerTitleGUID = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ItemForReferrerAddressLine1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerAddressLine2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup5 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ItemForReferrerPhone1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerPhone2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.ItemForReferrerFax = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerProviderID = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup6 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ReferralNetUserIDLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.ArgusEmailAddressLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerSecureMessagingProvider = new DevExpress.XtraLayout.LayoutControlItem();
            this.VelviTiaLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.ArgusSearchLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.ReferralNetSearchLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.VelviTiaSearchLayoutControlItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.HealthLinkIDLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.HealthLinkSearchLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup7 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ItemForReferrerEmail = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.ItemForReferrerInactive = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerATAPSCode = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferralSourceGUID = new DevExpress.XtraLayout.LayoutControlItem();
            this.ItemForReferrerATAPSType = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.btnAddReferrer = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.btnDelete = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlGroup8 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.SplitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            this.SimpleLabelItem1 = new DevExpress.XtraLayout.SimpleLabelItem();
            ((System.ComponentModel.ISupportInitialize)this.chkInactive).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrersBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.XpCollection1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvReferrers).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.btnEdit).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddTitle).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddReferralSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvPrint).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DataLayoutControl1).BeginInit();
            this.DataLayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.rgrpPostcodeStateLookup.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtHPII.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtHPIO.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerFirstNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerLastNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerOrganisationTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerPhone1TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerPhone2TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerFaxTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerAddressLine1TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerAddressLine2TextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerProviderIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerEmailTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralSourceGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerTitleGUIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PostcodeLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaUserIDTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerInactiveCheckEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerATAPSTypeTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerATAPSCodeTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerSecureMessagingProviderLookupEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerFirstName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerOrganisation).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerLastName).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerTitleGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerAddressLine1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerAddressLine2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerPhone1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerPhone2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerFax).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerProviderID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerSecureMessagingProvider).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusSearchLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetSearchLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaSearchLayoutControlItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkIDLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkSearchLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerEmail).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerInactive).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerATAPSCode).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferralSourceGUID).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerATAPSType).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).BeginInit();
            this.SuspendLayout();
            // 
            // colIsInactive
            // 
            this.colIsInactive.Caption = "Inactive";
            this.colIsInactive.FieldName = "ReferrerInactive";
            this.colIsInactive.Name = "colIsInactive";
            // 
            // chkInactive
            // 
            this.chkInactive.AutoHeight = false;
            this.chkInactive.Caption = "Check";
            this.chkInactive.DisplayValueChecked = "True";
            this.chkInactive.DisplayValueUnchecked = "False";
            this.chkInactive.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText;
            this.chkInactive.Name = "chkInactive";
            // 
            // MaintenanceGridControl
            // 
            this.MaintenanceGridControl.DataSource = this.ReferrersBindingSource;
            this.MaintenanceGridControl.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(20, 20, 20, 20);
            this.MaintenanceGridControl.Location = new System.Drawing.Point(30, 135);
            this.MaintenanceGridControl.MainView = this.gvReferrers;
            this.MaintenanceGridControl.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.MaintenanceGridControl.MinimumSize = new System.Drawing.Size(0, 584);
            this.MaintenanceGridControl.Name = "MaintenanceGridControl";
            this.MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.btnEdit, this.ddTitle, this.ddReferralSource, this.chkInactive });
            this.MaintenanceGridControl.ShowOnlyPredefinedDetails = true;
            this.MaintenanceGridControl.Size = new System.Drawing.Size(503, 1343);
            this.MaintenanceGridControl.TabIndex = 2;
            this.MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvReferrers, this.gvPrint });
            // 
            // ReferrersBindingSource
            // 
            this.ReferrersBindingSource.DataSource = this.XpCollection1;
            // 
            // XpCollection1
            // 
            this.XpCollection1.ObjectType = typeof(Data.Referrers);
            // 
            // gvReferrers
            // 
            this.gvReferrers.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent;
            this.gvReferrers.Appearance.FocusedCell.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            this.gvReferrers.Appearance.FocusedCell.Options.UseBackColor = true;
            this.gvReferrers.Appearance.FocusedCell.Options.UseFont = true;
            this.gvReferrers.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colReferrerGUID, this.colReferrerLastFirstName, this.colIsInactive, this.colRefOrganisation });
            this.gvReferrers.CustomizationFormBounds = new System.Drawing.Rectangle(2767, 490, 210, 172);
            FormatConditionRule1.ApplyToRow = true;
            FormatConditionRule1.Column = this.colIsInactive;
            FormatConditionRule1.Name = "Format0";
            FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
            FormatConditionRuleValue1.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue1.Value1 = 1;
            FormatConditionRule1.Rule = FormatConditionRuleValue1;
            this.gvReferrers.FormatRules.Add(FormatConditionRule1);
            this.gvReferrers.GridControl = this.MaintenanceGridControl;
            this.gvReferrers.Name = "gvReferrers";
            this.gvReferrers.OptionsBehavior.AllowIncrementalSearch = true;
            this.gvReferrers.OptionsDetail.AllowZoomDetail = false;
            this.gvReferrers.OptionsDetail.EnableMasterViewMode = false;
            this.gvReferrers.OptionsDetail.ShowDetailTabs = false;
            this.gvReferrers.OptionsDetail.SmartDetailExpand = false;
            this.gvReferrers.OptionsFind.AlwaysVisible = true;
            this.gvReferrers.OptionsFind.ShowClearButton = false;
            this.gvReferrers.OptionsFind.ShowCloseButton = false;
            this.gvReferrers.OptionsLayout.Columns.AddNewColumns = false;
            this.gvReferrers.OptionsLayout.Columns.RemoveOldColumns = false;
            this.gvReferrers.OptionsLayout.LayoutVersion = "5";
            this.gvReferrers.OptionsMenu.EnableGroupPanelMenu = false;
            this.gvReferrers.OptionsSelection.EnableAppearanceFocusedRow = false;
            this.gvReferrers.OptionsView.ShowDetailButtons = false;
            this.gvReferrers.OptionsView.ShowGroupPanel = false;
            this.gvReferrers.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(this.colReferrerLastFirstName, DevExpress.Data.ColumnSortOrder.Ascending)});
            // 
            // colReferrerGUID
            // 
            this.colReferrerGUID.FieldName = IDField;
            this.colReferrerGUID.Name = "colReferrerGUID";
            this.colReferrerGUID.OptionsColumn.ReadOnly = true;
            // 
            // colReferrerLastFirstName
            // 
            this.colReferrerLastFirstName.Caption = "Referrer Name";
            this.colReferrerLastFirstName.FieldName = FieldName;
            this.colReferrerLastFirstName.Name = "colReferrerLastFirstName";
            this.colReferrerLastFirstName.OptionsColumn.AllowEdit = false;
            this.colReferrerLastFirstName.OptionsColumn.ReadOnly = true;
            this.colReferrerLastFirstName.Visible = true;
            this.colReferrerLastFirstName.VisibleIndex = 0;
            // 
            // colRefOrganisation
            // 
            this.colRefOrganisation.Caption = "Referrer Organisation";
            this.colRefOrganisation.FieldName = "ReferrerOrganisation";
            this.colRefOrganisation.Name = "colRefOrganisation";
            this.colRefOrganisation.Visible = true;
            this.colRefOrganisation.VisibleIndex = 1;
            // 
            // btnEdit
            // 
            this.btnEdit.AutoHeight = false;
            this.btnEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnEdit.Name = "btnEdit";
            this.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            // 
            // ddTitle
            // 
            this.ddTitle.AutoHeight = false;
            this.ddTitle.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddTitle.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "TitleGUID", 50, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Title", 26, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.ddTitle.DisplayMember = "Title";
            this.ddTitle.Name = "ddTitle";
            this.ddTitle.NullText = "";
            this.ddTitle.ShowHeader = false;
            this.ddTitle.ValueMember = "TitleGUID";
            // 
            // ddReferralSource
            // 
            this.ddReferralSource.AutoHeight = false;
            this.ddReferralSource.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddReferralSource.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceID", "ReferralSourceID", 178, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "ReferralSource", 154, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near)});
            this.ddReferralSource.DisplayMember = "ReferralSource";
            this.ddReferralSource.Name = "ddReferralSource";
            this.ddReferralSource.NullText = "";
            this.ddReferralSource.ValueMember = "ReferralSourceID";
            // 
            // gvPrint
            // 
            this.gvPrint.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colReferrerGUID1, this.colReferrerFirstName, this.colReferrerLastName, this.colReferrerOrganisation, this.colReferrerCreated, this.colReferrerPhone1, this.colReferrerPhone2, this.colReferrerFax, this.colReferrerAddressLine1, this.colReferrerAddressLine2, this.colReferrerProviderID, this.colReferrerEmail, this.colReferralSourceGUID, this.colReferrerTitleGUID, this.GridColumn1, this.GridColumn2, this.colArgusEmailAddress, this.colReferrerSecureMessagingProvider, this.colReferralNetUserID, this.colVelviTiaUserID, this.colReferrerInactive, this.colReferrerATAPSCode, this.colReferrerATAPSType, this.colReferrerFullName, this.colReferrerLastFirstName1, this.colReferrerPostcode, this.colReferrerSuburb, this.colReferrerStateRegion, this.colReferrerTitleText});
            this.gvPrint.GridControl = this.MaintenanceGridControl;
            this.gvPrint.Name = "gvPrint";
            // 
            // colReferrerGUID1
            // 
            this.colReferrerGUID1.FieldName = IDField;
            this.colReferrerGUID1.Name = "colReferrerGUID1";
            this.colReferrerGUID1.OptionsColumn.ReadOnly = true;
            // 
            // colReferrerFirstName
            // 
            this.colReferrerFirstName.FieldName = "ReferrerFirstName";
            this.colReferrerFirstName.Name = "colReferrerFirstName";
            this.colReferrerFirstName.Visible = true;
            this.colReferrerFirstName.VisibleIndex = 3;
            // 
            // colReferrerLastName
            // 
            this.colReferrerLastName.FieldName = "ReferrerLastName";
            this.colReferrerLastName.Name = "colReferrerLastName";
            this.colReferrerLastName.Visible = true;
            this.colReferrerLastName.VisibleIndex = 4;
            // 
            // colReferrerOrganisation
            // 
            this.colReferrerOrganisation.FieldName = "ReferrerOrganisation";
            this.colReferrerOrganisation.Name = "colReferrerOrganisation";
            this.colReferrerOrganisation.Visible = true;
            this.colReferrerOrganisation.VisibleIndex = 5;
            // 
            // colReferrerCreated
            // 
            this.colReferrerCreated.FieldName = "ReferrerCreated";
            this.colReferrerCreated.Name = "colReferrerCreated";
            this.colReferrerCreated.Visible = true;
            this.colReferrerCreated.VisibleIndex = 6;
            // 
            // colReferrerPhone1
            // 
            this.colReferrerPhone1.FieldName = "ReferrerPhone1";
            this.colReferrerPhone1.Name = "colReferrerPhone1";
            this.colReferrerPhone1.Visible = true;
            this.colReferrerPhone1.VisibleIndex = 7;
            // 
            // colReferrerPhone2
            // 
            this.colReferrerPhone2.FieldName = "ReferrerPhone2";
            this.colReferrerPhone2.Name = "colReferrerPhone2";
            this.colReferrerPhone2.Visible = true;
            this.colReferrerPhone2.VisibleIndex = 8;
            // 
            // colReferrerFax
            // 
            this.colReferrerFax.FieldName = "ReferrerFax";
            this.colReferrerFax.Name = "colReferrerFax";
            this.colReferrerFax.Visible = true;
            this.colReferrerFax.VisibleIndex = 9;
            // 
            // colReferrerAddressLine1
            // 
            this.colReferrerAddressLine1.FieldName = "ReferrerAddressLine1";
            this.colReferrerAddressLine1.Name = "colReferrerAddressLine1";
            this.colReferrerAddressLine1.Visible = true;
            this.colReferrerAddressLine1.VisibleIndex = 10;
            // 
            // colReferrerAddressLine2
            // 
            this.colReferrerAddressLine2.FieldName = "ReferrerAddressLine2";
            this.colReferrerAddressLine2.Name = "colReferrerAddressLine2";
            this.colReferrerAddressLine2.Visible = true;
            this.colReferrerAddressLine2.VisibleIndex = 11;
            // 
            // colReferrerProviderID
            // 
            this.colReferrerProviderID.FieldName = "ReferrerProviderID";
            this.colReferrerProviderID.Name = "colReferrerProviderID";
            this.colReferrerProviderID.Visible = true;
            this.colReferrerProviderID.VisibleIndex = 15;
            // 
            // colReferrerEmail
            // 
            this.colReferrerEmail.FieldName = "ReferrerEmail";
            this.colReferrerEmail.Name = "colReferrerEmail";
            this.colReferrerEmail.Visible = true;
            this.colReferrerEmail.VisibleIndex = 16;
            // 
            // colReferralSourceGUID
            // 
            this.colReferralSourceGUID.FieldName = "ReferralSourceGUID";
            this.colReferralSourceGUID.Name = "colReferralSourceGUID";
            // 
            // colReferrerTitleGUID
            // 
            this.colReferrerTitleGUID.FieldName = "ReferrerTitleGUID";
            this.colReferrerTitleGUID.Name = "colReferrerTitleGUID";
            this.colReferrerTitleGUID.Visible = true;
            this.colReferrerTitleGUID.VisibleIndex = 17;
            // 
            // GridColumn1
            // 
            this.GridColumn1.FieldName = "Postcode!";
            this.GridColumn1.Name = "GridColumn1";
            // 
            // GridColumn2
            // 
            this.GridColumn2.FieldName = "Postcode!Key";
            this.GridColumn2.Name = "GridColumn2";
            // 
            // colArgusEmailAddress
            // 
            this.colArgusEmailAddress.FieldName = "ArgusEmailAddress";
            this.colArgusEmailAddress.Name = "colArgusEmailAddress";
            this.colArgusEmailAddress.Visible = true;
            this.colArgusEmailAddress.VisibleIndex = 18;
            // 
            // colReferrerSecureMessagingProvider
            // 
            this.colReferrerSecureMessagingProvider.FieldName = "ReferrerSecureMessagingProvider";
            this.colReferrerSecureMessagingProvider.Name = "colReferrerSecureMessagingProvider";
            this.colReferrerSecureMessagingProvider.Visible = true;
            this.colReferrerSecureMessagingProvider.VisibleIndex = 19;
            // 
            // colReferralNetUserID
            // 
            this.colReferralNetUserID.FieldName = "ReferralNetUserID";
            this.colReferralNetUserID.Name = "colReferralNetUserID";
            this.colReferralNetUserID.Visible = true;
            this.colReferralNetUserID.VisibleIndex = 20;
            // 
            // colVelviTiaUserID
            // 
            this.colVelviTiaUserID.FieldName = "VelviTiaUserID";
            this.colVelviTiaUserID.Name = "colVelviTiaUserID";
            this.colVelviTiaUserID.Visible = true;
            this.colVelviTiaUserID.VisibleIndex = 21;
            // 
            // colReferrerInactive
            // 
            this.colReferrerInactive.FieldName = "ReferrerInactive";
            this.colReferrerInactive.Name = "colReferrerInactive";
            this.colReferrerInactive.Visible = true;
            this.colReferrerInactive.VisibleIndex = 22;
            // 
            // colReferrerATAPSCode
            // 
            this.colReferrerATAPSCode.FieldName = "ReferrerATAPSCode";
            this.colReferrerATAPSCode.Name = "colReferrerATAPSCode";
            this.colReferrerATAPSCode.Visible = true;
            this.colReferrerATAPSCode.VisibleIndex = 23;
            // 
            // colReferrerATAPSType
            // 
            this.colReferrerATAPSType.FieldName = "ReferrerATAPSType";
            this.colReferrerATAPSType.Name = "colReferrerATAPSType";
            this.colReferrerATAPSType.Visible = true;
            this.colReferrerATAPSType.VisibleIndex = 24;
            // 
            // colReferrerFullName
            // 
            this.colReferrerFullName.FieldName = "ReferrerFullName";
            this.colReferrerFullName.Name = "colReferrerFullName";
            this.colReferrerFullName.OptionsColumn.ReadOnly = true;
            this.colReferrerFullName.Visible = true;
            this.colReferrerFullName.VisibleIndex = 1;
            // 
            // colReferrerLastFirstName1
            // 
            this.colReferrerLastFirstName1.FieldName = FieldName;
            this.colReferrerLastFirstName1.Name = "colReferrerLastFirstName1";
            this.colReferrerLastFirstName1.OptionsColumn.ReadOnly = true;
            this.colReferrerLastFirstName1.Visible = true;
            this.colReferrerLastFirstName1.VisibleIndex = 2;
            // 
            // colReferrerPostcode
            // 
            this.colReferrerPostcode.FieldName = "ReferrerPostcode";
            this.colReferrerPostcode.Name = "colReferrerPostcode";
            this.colReferrerPostcode.OptionsColumn.ReadOnly = true;
            this.colReferrerPostcode.Visible = true;
            this.colReferrerPostcode.VisibleIndex = 13;
            // 
            // colReferrerSuburb
            // 
            this.colReferrerSuburb.FieldName = "ReferrerSuburb";
            this.colReferrerSuburb.Name = "colReferrerSuburb";
            this.colReferrerSuburb.OptionsColumn.ReadOnly = true;
            this.colReferrerSuburb.Visible = true;
            this.colReferrerSuburb.VisibleIndex = 12;
            // 
            // colReferrerStateRegion
            // 
            this.colReferrerStateRegion.FieldName = "ReferrerStateRegion";
            this.colReferrerStateRegion.Name = "colReferrerStateRegion";
            this.colReferrerStateRegion.OptionsColumn.ReadOnly = true;
            this.colReferrerStateRegion.Visible = true;
            this.colReferrerStateRegion.VisibleIndex = 14;
            // 
            // colReferrerTitleText
            // 
            this.colReferrerTitleText.FieldName = "ReferrerTitleText";
            this.colReferrerTitleText.Name = "colReferrerTitleText";
            this.colReferrerTitleText.OptionsColumn.ReadOnly = true;
            this.colReferrerTitleText.Visible = true;
            this.colReferrerTitleText.VisibleIndex = 0;
            // 
            // DataLayoutControl1
            // 
            this.DataLayoutControl1.Controls.Add(this.rgrpPostcodeStateLookup);
            this.DataLayoutControl1.Controls.Add(this.txtHPII);
            this.DataLayoutControl1.Controls.Add(this.txtHPIO);
            this.DataLayoutControl1.Controls.Add(this.HealthLinkSearchButton);
            this.DataLayoutControl1.Controls.Add(this.VelviTiaSearchButton);
            this.DataLayoutControl1.Controls.Add(this.ReferralNetSearchButton);
            this.DataLayoutControl1.Controls.Add(this.ArgusSearchButton);
            this.DataLayoutControl1.Controls.Add(this.ReferrerFirstNameTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerLastNameTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerOrganisationTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerPhone1TextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerPhone2TextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerFaxTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerAddressLine1TextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerAddressLine2TextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerProviderIDTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerEmailTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferralSourceGUIDLookUpEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerTitleGUIDLookUpEdit);
            this.DataLayoutControl1.Controls.Add(this.PostcodeLookUpEdit);
            this.DataLayoutControl1.Controls.Add(this.ArgusEmailAddressTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferralNetUserIDTextEdit);
            this.DataLayoutControl1.Controls.Add(this.HealthLinkIDTextEdit);
            this.DataLayoutControl1.Controls.Add(this.VelviTiaUserIDTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerInactiveCheckEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerATAPSTypeTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerATAPSCodeTextEdit);
            this.DataLayoutControl1.Controls.Add(this.ReferrerSecureMessagingProviderLookupEdit);
            this.DataLayoutControl1.DataMember = null;
            this.DataLayoutControl1.DataSource = this.ReferrersBindingSource;
            this.DataLayoutControl1.Location = new System.Drawing.Point(573, 30);
            this.DataLayoutControl1.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.DataLayoutControl1.Name = "DataLayoutControl1";
            this.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1220, 259, 425, 507);
            this.DataLayoutControl1.Root = this.LayoutControlGroup1;
            this.DataLayoutControl1.Size = new System.Drawing.Size(1295, 1448);
            this.DataLayoutControl1.TabIndex = 3;
            this.DataLayoutControl1.Text = "DataLayoutControl1";
            // 
            // rgrpPostcodeStateLookup
            // 
            this.rgrpPostcodeStateLookup.EditValue = "Suburb";
            this.rgrpPostcodeStateLookup.Location = new System.Drawing.Point(868, 519);
            this.rgrpPostcodeStateLookup.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.rgrpPostcodeStateLookup.Name = "rgrpPostcodeStateLookup";
            this.rgrpPostcodeStateLookup.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] { new DevExpress.XtraEditors.Controls.RadioGroupItem("Suburb", "Suburb"), new DevExpress.XtraEditors.Controls.RadioGroupItem("Postcode", "Postcode")});
            this.rgrpPostcodeStateLookup.Size = new System.Drawing.Size(398, 43);
            this.rgrpPostcodeStateLookup.StyleController = this.DataLayoutControl1;
            this.rgrpPostcodeStateLookup.TabIndex = 28;
            // 
            // txtHPII
            // 
            this.txtHPII.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "HPII", true));
            this.txtHPII.Location = new System.Drawing.Point(936, 117);
            this.txtHPII.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.txtHPII.Name = "txtHPII";
            this.txtHPII.Size = new System.Drawing.Size(346, 42);
            this.txtHPII.StyleController = this.DataLayoutControl1;
            this.txtHPII.TabIndex = 27;
            // 
            // txtHPIO
            // 
            this.txtHPIO.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "HPIO", true));
            this.txtHPIO.Location = new System.Drawing.Point(299, 117);
            this.txtHPIO.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.txtHPIO.Name = "txtHPIO";
            this.txtHPIO.Size = new System.Drawing.Size(341, 42);
            this.txtHPIO.StyleController = this.DataLayoutControl1;
            this.txtHPIO.TabIndex = 26;
            // 
            // HealthLinkSearchButton
            // 
            this.HealthLinkSearchButton.Image = global::vellaLix.UI.My.Resources.Resources.Search16;
            this.HealthLinkSearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft;
            this.HealthLinkSearchButton.Location = new System.Drawing.Point(1164, 1020);
            this.HealthLinkSearchButton.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.HealthLinkSearchButton.Name = "HealthLinkSearchButton";
            this.HealthLinkSearchButton.Size = new System.Drawing.Size(102, 52);
            this.HealthLinkSearchButton.StyleController = this.DataLayoutControl1;
            this.HealthLinkSearchButton.TabIndex = 25;
            // 
            // VelviTiaSearchButton
            // 
            this.VelviTiaSearchButton.Image = global::vellaLix.UI.My.Resources.Resources.Search16;
            this.VelviTiaSearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft;
            this.VelviTiaSearchButton.Location = new System.Drawing.Point(1164, 958);
            this.VelviTiaSearchButton.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.VelviTiaSearchButton.Name = "VelviTiaSearchButton";
            this.VelviTiaSearchButton.Size = new System.Drawing.Size(102, 52);
            this.VelviTiaSearchButton.StyleController = this.DataLayoutControl1;
            this.VelviTiaSearchButton.TabIndex = 24;
            // 
            // ReferralNetSearchButton
            // 
            this.ReferralNetSearchButton.Image = global::vellaLix.UI.My.Resources.Resources.Search16;
            this.ReferralNetSearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft;
            this.ReferralNetSearchButton.Location = new System.Drawing.Point(1164, 896);
            this.ReferralNetSearchButton.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferralNetSearchButton.Name = "ReferralNetSearchButton";
            this.ReferralNetSearchButton.Size = new System.Drawing.Size(102, 52);
            this.ReferralNetSearchButton.StyleController = this.DataLayoutControl1;
            this.ReferralNetSearchButton.TabIndex = 24;
            // 
            // ArgusSearchButton
            // 
            this.ArgusSearchButton.Image = global::vellaLix.UI.My.Resources.Resources.Search16;
            this.ArgusSearchButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft;
            this.ArgusSearchButton.Location = new System.Drawing.Point(1164, 834);
            this.ArgusSearchButton.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ArgusSearchButton.Name = "ArgusSearchButton";
            this.ArgusSearchButton.Size = new System.Drawing.Size(102, 52);
            this.ArgusSearchButton.StyleController = this.DataLayoutControl1;
            this.ArgusSearchButton.TabIndex = 24;
            // 
            // ReferrerFirstNameTextEdit
            // 
            this.ReferrerFirstNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerFirstName", true));
            this.ReferrerFirstNameTextEdit.Location = new System.Drawing.Point(354, 13);
            this.ReferrerFirstNameTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerFirstNameTextEdit.Name = "ReferrerFirstNameTextEdit";
            this.ReferrerFirstNameTextEdit.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            this.ReferrerFirstNameTextEdit.Properties.Appearance.Options.UseFont = true;
            this.ReferrerFirstNameTextEdit.Properties.MaxLength = 50;
            this.ReferrerFirstNameTextEdit.Size = new System.Drawing.Size(378, 42);
            this.ReferrerFirstNameTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerFirstNameTextEdit.TabIndex = 4;
            // 
            // ReferrerLastNameTextEdit
            // 
            this.ReferrerLastNameTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerLastName", true));
            this.ReferrerLastNameTextEdit.Location = new System.Drawing.Point(795, 13);
            this.ReferrerLastNameTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerLastNameTextEdit.Name = "ReferrerLastNameTextEdit";
            this.ReferrerLastNameTextEdit.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
            this.ReferrerLastNameTextEdit.Properties.Appearance.Options.UseFont = true;
            this.ReferrerLastNameTextEdit.Properties.MaxLength = 50;
            this.ReferrerLastNameTextEdit.Size = new System.Drawing.Size(487, 42);
            this.ReferrerLastNameTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerLastNameTextEdit.TabIndex = 5;
            // 
            // ReferrerOrganisationTextEdit
            // 
            this.ReferrerOrganisationTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerOrganisation", true));
            this.ReferrerOrganisationTextEdit.Location = new System.Drawing.Point(299, 65);
            this.ReferrerOrganisationTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerOrganisationTextEdit.Name = "ReferrerOrganisationTextEdit";
            this.ReferrerOrganisationTextEdit.Properties.MaxLength = 100;
            this.ReferrerOrganisationTextEdit.Size = new System.Drawing.Size(341, 42);
            this.ReferrerOrganisationTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerOrganisationTextEdit.TabIndex = 6;
            // 
            // ReferrerPhone1TextEdit
            // 
            this.ReferrerPhone1TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerPhone1", true));
            this.ReferrerPhone1TextEdit.Location = new System.Drawing.Point(315, 232);
            this.ReferrerPhone1TextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerPhone1TextEdit.Name = "ReferrerPhone1TextEdit";
            this.ReferrerPhone1TextEdit.Properties.MaxLength = 50;
            this.ReferrerPhone1TextEdit.Size = new System.Drawing.Size(330, 42);
            this.ReferrerPhone1TextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerPhone1TextEdit.TabIndex = 7;
            // 
            // ReferrerPhone2TextEdit
            // 
            this.ReferrerPhone2TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerPhone2", true));
            this.ReferrerPhone2TextEdit.Location = new System.Drawing.Point(941, 232);
            this.ReferrerPhone2TextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerPhone2TextEdit.Name = "ReferrerPhone2TextEdit";
            this.ReferrerPhone2TextEdit.Properties.MaxLength = 50;
            this.ReferrerPhone2TextEdit.Size = new System.Drawing.Size(325, 42);
            this.ReferrerPhone2TextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerPhone2TextEdit.TabIndex = 8;
            // 
            // ReferrerFaxTextEdit
            // 
            this.ReferrerFaxTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerFax", true));
            this.ReferrerFaxTextEdit.Location = new System.Drawing.Point(315, 284);
            this.ReferrerFaxTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerFaxTextEdit.Name = "ReferrerFaxTextEdit";
            this.ReferrerFaxTextEdit.Properties.MaxLength = 50;
            this.ReferrerFaxTextEdit.Size = new System.Drawing.Size(330, 42);
            this.ReferrerFaxTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerFaxTextEdit.TabIndex = 9;
            // 
            // ReferrerAddressLine1TextEdit
            // 
            this.ReferrerAddressLine1TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerAddressLine1", true));
            this.ReferrerAddressLine1TextEdit.Location = new System.Drawing.Point(315, 415);
            this.ReferrerAddressLine1TextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerAddressLine1TextEdit.Name = "ReferrerAddressLine1TextEdit";
            this.ReferrerAddressLine1TextEdit.Properties.MaxLength = 100;
            this.ReferrerAddressLine1TextEdit.Size = new System.Drawing.Size(951, 42);
            this.ReferrerAddressLine1TextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerAddressLine1TextEdit.TabIndex = 10;
            // 
            // ReferrerAddressLine2TextEdit
            // 
            this.ReferrerAddressLine2TextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerAddressLine2", true));
            this.ReferrerAddressLine2TextEdit.Location = new System.Drawing.Point(315, 467);
            this.ReferrerAddressLine2TextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerAddressLine2TextEdit.Name = "ReferrerAddressLine2TextEdit";
            this.ReferrerAddressLine2TextEdit.Properties.MaxLength = 100;
            this.ReferrerAddressLine2TextEdit.Size = new System.Drawing.Size(951, 42);
            this.ReferrerAddressLine2TextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerAddressLine2TextEdit.TabIndex = 11;
            // 
            // ReferrerProviderIDTextEdit
            // 
            this.ReferrerProviderIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerProviderID", true));
            this.ReferrerProviderIDTextEdit.Location = new System.Drawing.Point(936, 65);
            this.ReferrerProviderIDTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerProviderIDTextEdit.Name = "ReferrerProviderIDTextEdit";
            this.ReferrerProviderIDTextEdit.Properties.MaxLength = 50;
            this.ReferrerProviderIDTextEdit.Size = new System.Drawing.Size(346, 42);
            this.ReferrerProviderIDTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerProviderIDTextEdit.TabIndex = 12;
            // 
            // ReferrerEmailTextEdit
            // 
            this.ReferrerEmailTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerEmail", true));
            this.ReferrerEmailTextEdit.Location = new System.Drawing.Point(315, 651);
            this.ReferrerEmailTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerEmailTextEdit.Name = "ReferrerEmailTextEdit";
            this.ReferrerEmailTextEdit.Properties.MaxLength = 50;
            this.ReferrerEmailTextEdit.Size = new System.Drawing.Size(951, 42);
            this.ReferrerEmailTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerEmailTextEdit.TabIndex = 13;
            // 
            // ReferralSourceGUIDLookUpEdit
            // 
            this.ReferralSourceGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferralSourceGUID", true));
            this.ReferralSourceGUIDLookUpEdit.Location = new System.Drawing.Point(941, 1098);
            this.ReferralSourceGUIDLookUpEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferralSourceGUIDLookUpEdit.Name = "ReferralSourceGUIDLookUpEdit";
            this.ReferralSourceGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ReferralSourceGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceGUID", "Name14", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "Name15")});
            this.ReferralSourceGUIDLookUpEdit.Properties.NullText = "";
            this.ReferralSourceGUIDLookUpEdit.Properties.ShowHeader = false;
            this.ReferralSourceGUIDLookUpEdit.Size = new System.Drawing.Size(341, 42);
            this.ReferralSourceGUIDLookUpEdit.StyleController = this.DataLayoutControl1;
            this.ReferralSourceGUIDLookUpEdit.TabIndex = 14;
            // 
            // ReferrerTitleGUIDLookUpEdit
            // 
            this.ReferrerTitleGUIDLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerTitleGUID", true));
            this.ReferrerTitleGUIDLookUpEdit.Location = new System.Drawing.Point(69, 13);
            this.ReferrerTitleGUIDLookUpEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerTitleGUIDLookUpEdit.Name = "ReferrerTitleGUIDLookUpEdit";
            this.ReferrerTitleGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ReferrerTitleGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "Name9", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Name10")});
            this.ReferrerTitleGUIDLookUpEdit.Properties.NullText = "";
            this.ReferrerTitleGUIDLookUpEdit.Properties.ShowHeader = false;
            this.ReferrerTitleGUIDLookUpEdit.Size = new System.Drawing.Size(219, 42);
            this.ReferrerTitleGUIDLookUpEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerTitleGUIDLookUpEdit.TabIndex = 15;
            // 
            // PostcodeLookUpEdit
            // 
            this.PostcodeLookUpEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "Postcode!Key", true));
            this.PostcodeLookUpEdit.Location = new System.Drawing.Point(315, 519);
            this.PostcodeLookUpEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.PostcodeLookUpEdit.Name = "PostcodeLookUpEdit";
            this.PostcodeLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.PostcodeLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Name11", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Name13"), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Name12")});
            this.PostcodeLookUpEdit.Properties.NullText = "";
            this.PostcodeLookUpEdit.Properties.ShowHeader = false;
            this.PostcodeLookUpEdit.Size = new System.Drawing.Size(391, 42);
            this.PostcodeLookUpEdit.StyleController = this.DataLayoutControl1;
            this.PostcodeLookUpEdit.TabIndex = 16;
            // 
            // ArgusEmailAddressTextEdit
            // 
            this.ArgusEmailAddressTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ArgusEmailAddress", true));
            this.ArgusEmailAddressTextEdit.Location = new System.Drawing.Point(315, 834);
            this.ArgusEmailAddressTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ArgusEmailAddressTextEdit.Name = "ArgusEmailAddressTextEdit";
            this.ArgusEmailAddressTextEdit.Properties.MaxLength = 50;
            this.ArgusEmailAddressTextEdit.Size = new System.Drawing.Size(839, 42);
            this.ArgusEmailAddressTextEdit.StyleController = this.DataLayoutControl1;
            this.ArgusEmailAddressTextEdit.TabIndex = 17;
            // 
            // ReferralNetUserIDTextEdit
            // 
            this.ReferralNetUserIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferralNetUserID", true));
            this.ReferralNetUserIDTextEdit.Location = new System.Drawing.Point(315, 896);
            this.ReferralNetUserIDTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit";
            this.ReferralNetUserIDTextEdit.Properties.MaxLength = 100;
            this.ReferralNetUserIDTextEdit.Size = new System.Drawing.Size(839, 42);
            this.ReferralNetUserIDTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferralNetUserIDTextEdit.TabIndex = 19;
            // 
            // HealthLinkIDTextEdit
            // 
            this.HealthLinkIDTextEdit.Location = new System.Drawing.Point(315, 1010);
            this.HealthLinkIDTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.HealthLinkIDTextEdit.Name = "HealthLinkIDTextEdit";
            this.HealthLinkIDTextEdit.Properties.MaxLength = 50;
            this.HealthLinkIDTextEdit.Size = new System.Drawing.Size(839, 42);
            this.HealthLinkIDTextEdit.StyleController = this.DataLayoutControl1;
            this.HealthLinkIDTextEdit.TabIndex = 20;
            // 
            // VelviTiaUserIDTextEdit
            // 
            this.VelviTiaUserIDTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "VelviTiaUserID", true));
            this.VelviTiaUserIDTextEdit.Location = new System.Drawing.Point(315, 958);
            this.VelviTiaUserIDTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.VelviTiaUserIDTextEdit.Name = "VelviTiaUserIDTextEdit";
            this.VelviTiaUserIDTextEdit.Properties.MaxLength = 50;
            this.VelviTiaUserIDTextEdit.Size = new System.Drawing.Size(839, 42);
            this.VelviTiaUserIDTextEdit.StyleController = this.DataLayoutControl1;
            this.VelviTiaUserIDTextEdit.TabIndex = 20;
            // 
            // ReferrerInactiveCheckEdit
            // 
            this.ReferrerInactiveCheckEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerInactive", true));
            this.ReferrerInactiveCheckEdit.Location = new System.Drawing.Point(13, 1098);
            this.ReferrerInactiveCheckEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerInactiveCheckEdit.Name = "ReferrerInactiveCheckEdit";
            this.ReferrerInactiveCheckEdit.Properties.Caption = "Referrer Inactive";
            this.ReferrerInactiveCheckEdit.Size = new System.Drawing.Size(632, 37);
            this.ReferrerInactiveCheckEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerInactiveCheckEdit.TabIndex = 21;
            // 
            // ReferrerATAPSTypeTextEdit
            // 
            this.ReferrerATAPSTypeTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerATAPSType", true));
            this.ReferrerATAPSTypeTextEdit.Location = new System.Drawing.Point(941, 1150);
            this.ReferrerATAPSTypeTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerATAPSTypeTextEdit.Name = "ReferrerATAPSTypeTextEdit";
            this.ReferrerATAPSTypeTextEdit.Properties.MaxLength = 50;
            this.ReferrerATAPSTypeTextEdit.Size = new System.Drawing.Size(341, 42);
            this.ReferrerATAPSTypeTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerATAPSTypeTextEdit.TabIndex = 23;
            // 
            // ReferrerATAPSCodeTextEdit
            // 
            this.ReferrerATAPSCodeTextEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerATAPSCode", true));
            this.ReferrerATAPSCodeTextEdit.EditValue = "";
            this.ReferrerATAPSCodeTextEdit.Location = new System.Drawing.Point(299, 1150);
            this.ReferrerATAPSCodeTextEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerATAPSCodeTextEdit.Name = "ReferrerATAPSCodeTextEdit";
            this.ReferrerATAPSCodeTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered;
            this.ReferrerATAPSCodeTextEdit.Properties.MaxLength = 50;
            this.ReferrerATAPSCodeTextEdit.Size = new System.Drawing.Size(346, 42);
            this.ReferrerATAPSCodeTextEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerATAPSCodeTextEdit.TabIndex = 22;
            // 
            // ReferrerSecureMessagingProviderLookupEdit
            // 
            this.ReferrerSecureMessagingProviderLookupEdit.DataBindings.Add(new System.Windows.Forms.Binding("EditValue", this.ReferrersBindingSource, "ReferrerSecureMessagingProvider", true));
            this.ReferrerSecureMessagingProviderLookupEdit.Location = new System.Drawing.Point(315, 782);
            this.ReferrerSecureMessagingProviderLookupEdit.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.ReferrerSecureMessagingProviderLookupEdit.Name = "ReferrerSecureMessagingProviderLookupEdit";
            this.ReferrerSecureMessagingProviderLookupEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ReferrerSecureMessagingProviderLookupEdit.Properties.NullText = "";
            this.ReferrerSecureMessagingProviderLookupEdit.Size = new System.Drawing.Size(301, 42);
            this.ReferrerSecureMessagingProviderLookupEdit.StyleController = this.DataLayoutControl1;
            this.ReferrerSecureMessagingProviderLookupEdit.TabIndex = 18;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "Root";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlGroup2, this.LayoutControlGroup3});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Padding = new DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8);
            this.LayoutControlGroup1.Size = new System.Drawing.Size(1295, 1448);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.AllowDrawBackground = false;
            this.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0";
            this.LayoutControlGroup2.GroupBordersVisible = false;
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ItemForReferrerFirstName, this.ItemForReferrerOrganisation, this.ItemForReferrerLastName, this.ItemForReferrerTitleGUID, this.LayoutControlGroup4, this.LayoutControlGroup5, this.ItemForReferrerProviderID, this.LayoutControlGroup6, this.LayoutControlGroup7, this.LayoutControlItem6, this.LayoutControlItem7});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup2.Name = "autoGeneratedGroup0";
            this.LayoutControlGroup2.Size = new System.Drawing.Size(1279, 1085);
            // 
            // ItemForReferrerFirstName
            // 
            this.ItemForReferrerFirstName.Control = this.ReferrerFirstNameTextEdit;
            this.ItemForReferrerFirstName.CustomizationFormText = "First";
            this.ItemForReferrerFirstName.Location = new System.Drawing.Point(285, 0);
            this.ItemForReferrerFirstName.Name = "ItemForReferrerFirstName";
            this.ItemForReferrerFirstName.Size = new System.Drawing.Size(444, 52);
            this.ItemForReferrerFirstName.Text = "First";
            this.ItemForReferrerFirstName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.ItemForReferrerFirstName.TextSize = new System.Drawing.Size(51, 33);
            this.ItemForReferrerFirstName.TextToControlDistance = 5;
            // 
            // ItemForReferrerOrganisation
            // 
            this.ItemForReferrerOrganisation.Control = this.ReferrerOrganisationTextEdit;
            this.ItemForReferrerOrganisation.CustomizationFormText = "Organisation";
            this.ItemForReferrerOrganisation.Location = new System.Drawing.Point(0, 52);
            this.ItemForReferrerOrganisation.Name = "ItemForReferrerOrganisation";
            this.ItemForReferrerOrganisation.Size = new System.Drawing.Size(637, 52);
            this.ItemForReferrerOrganisation.Text = "Organisation";
            this.ItemForReferrerOrganisation.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerLastName
            // 
            this.ItemForReferrerLastName.Control = this.ReferrerLastNameTextEdit;
            this.ItemForReferrerLastName.CustomizationFormText = "Last";
            this.ItemForReferrerLastName.Location = new System.Drawing.Point(729, 0);
            this.ItemForReferrerLastName.Name = "ItemForReferrerLastName";
            this.ItemForReferrerLastName.Size = new System.Drawing.Size(550, 52);
            this.ItemForReferrerLastName.Text = "Last";
            this.ItemForReferrerLastName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.ItemForReferrerLastName.TextSize = new System.Drawing.Size(48, 33);
            this.ItemForReferrerLastName.TextToControlDistance = 5;
            // 
            // ItemForReferrerTitleGUID
            // 
            this.ItemForReferrerTitleGUID.Control = this.ReferrerTitleGUIDLookUpEdit;
            this.ItemForReferrerTitleGUID.CustomizationFormText = "Title";
            this.ItemForReferrerTitleGUID.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerTitleGUID.Name = "ItemForReferrerTitleGUID";
            this.ItemForReferrerTitleGUID.Size = new System.Drawing.Size(285, 52);
            this.ItemForReferrerTitleGUID.Text = "Title";
            this.ItemForReferrerTitleGUID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.ItemForReferrerTitleGUID.TextSize = new System.Drawing.Size(51, 33);
            this.ItemForReferrerTitleGUID.TextToControlDistance = 5;
            // 
            // LayoutControlGroup4
            // 
            this.LayoutControlGroup4.CustomizationFormText = "Address";
            this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ItemForReferrerAddressLine1, this.ItemForReferrerAddressLine2, this.LayoutControlItem1, this.LayoutControlItem8});
            this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 339);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.Padding = new DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8);
            this.LayoutControlGroup4.Size = new System.Drawing.Size(1279, 236);
            this.LayoutControlGroup4.Text = "Address";
            // 
            // ItemForReferrerAddressLine1
            // 
            this.ItemForReferrerAddressLine1.Control = this.ReferrerAddressLine1TextEdit;
            this.ItemForReferrerAddressLine1.CustomizationFormText = "Address Line1";
            this.ItemForReferrerAddressLine1.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerAddressLine1.Name = "ItemForReferrerAddressLine1";
            this.ItemForReferrerAddressLine1.Size = new System.Drawing.Size(1247, 52);
            this.ItemForReferrerAddressLine1.Text = "Address Line1";
            this.ItemForReferrerAddressLine1.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerAddressLine2
            // 
            this.ItemForReferrerAddressLine2.Control = this.ReferrerAddressLine2TextEdit;
            this.ItemForReferrerAddressLine2.CustomizationFormText = "Address Line2";
            this.ItemForReferrerAddressLine2.Location = new System.Drawing.Point(0, 52);
            this.ItemForReferrerAddressLine2.Name = "ItemForReferrerAddressLine2";
            this.ItemForReferrerAddressLine2.Size = new System.Drawing.Size(1247, 52);
            this.ItemForReferrerAddressLine2.Text = "Address Line2";
            this.ItemForReferrerAddressLine2.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.PostcodeLookUpEdit;
            this.LayoutControlItem1.CustomizationFormText = "State/Region/Province";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 104);
            this.LayoutControlItem1.Name = "ItemForPostcode!Key";
            this.LayoutControlItem1.Size = new System.Drawing.Size(687, 53);
            this.LayoutControlItem1.Text = "Suburb/Postcode";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.rgrpPostcodeStateLookup;
            this.LayoutControlItem8.Location = new System.Drawing.Point(687, 104);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(560, 53);
            this.LayoutControlItem8.Text = "Lookup By...";
            this.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(147, 33);
            this.LayoutControlItem8.TextToControlDistance = 5;
            // 
            // LayoutControlGroup5
            // 
            this.LayoutControlGroup5.CustomizationFormText = "Phone";
            this.LayoutControlGroup5.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ItemForReferrerPhone1, this.ItemForReferrerPhone2, this.EmptySpaceItem1, this.ItemForReferrerFax});
            this.LayoutControlGroup5.Location = new System.Drawing.Point(0, 156);
            this.LayoutControlGroup5.Name = "LayoutControlGroup5";
            this.LayoutControlGroup5.Padding = new DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8);
            this.LayoutControlGroup5.Size = new System.Drawing.Size(1279, 183);
            this.LayoutControlGroup5.Text = "Phone";
            // 
            // ItemForReferrerPhone1
            // 
            this.ItemForReferrerPhone1.Control = this.ReferrerPhone1TextEdit;
            this.ItemForReferrerPhone1.CustomizationFormText = "Phone1";
            this.ItemForReferrerPhone1.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerPhone1.Name = "ItemForReferrerPhone1";
            this.ItemForReferrerPhone1.Size = new System.Drawing.Size(626, 52);
            this.ItemForReferrerPhone1.Text = "Phone1";
            this.ItemForReferrerPhone1.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerPhone2
            // 
            this.ItemForReferrerPhone2.Control = this.ReferrerPhone2TextEdit;
            this.ItemForReferrerPhone2.CustomizationFormText = "Phone2";
            this.ItemForReferrerPhone2.Location = new System.Drawing.Point(626, 0);
            this.ItemForReferrerPhone2.Name = "ItemForReferrerPhone2";
            this.ItemForReferrerPhone2.Size = new System.Drawing.Size(621, 52);
            this.ItemForReferrerPhone2.Text = "Phone2";
            this.ItemForReferrerPhone2.TextSize = new System.Drawing.Size(283, 33);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(626, 52);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(621, 52);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // ItemForReferrerFax
            // 
            this.ItemForReferrerFax.Control = this.ReferrerFaxTextEdit;
            this.ItemForReferrerFax.CustomizationFormText = "Fax";
            this.ItemForReferrerFax.Location = new System.Drawing.Point(0, 52);
            this.ItemForReferrerFax.Name = "ItemForReferrerFax";
            this.ItemForReferrerFax.Size = new System.Drawing.Size(626, 52);
            this.ItemForReferrerFax.Text = "Fax";
            this.ItemForReferrerFax.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerProviderID
            // 
            this.ItemForReferrerProviderID.Control = this.ReferrerProviderIDTextEdit;
            this.ItemForReferrerProviderID.CustomizationFormText = "Provider Number (ID)";
            this.ItemForReferrerProviderID.Location = new System.Drawing.Point(637, 52);
            this.ItemForReferrerProviderID.Name = "ItemForReferrerProviderID";
            this.ItemForReferrerProviderID.Size = new System.Drawing.Size(642, 52);
            this.ItemForReferrerProviderID.Text = "Provider Number (ID)";
            this.ItemForReferrerProviderID.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlGroup6
            // 
            this.LayoutControlGroup6.CustomizationFormText = "Secure Messaging";
            this.LayoutControlGroup6.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ReferralNetUserIDLayoutControlItem, this.ArgusEmailAddressLayoutItem, this.ItemForReferrerSecureMessagingProvider, this.VelviTiaLayoutControlItem, this.ArgusSearchLayoutControlItem, this.ReferralNetSearchLayoutControlItem, this.VelviTiaSearchLayoutControlItem, this.EmptySpaceItem2, this.HealthLinkIDLayoutItem, this.HealthLinkSearchLayoutItem});
            this.LayoutControlGroup6.Location = new System.Drawing.Point(0, 706);
            this.LayoutControlGroup6.Name = "LayoutControlGroup6";
            this.LayoutControlGroup6.Padding = new DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8);
            this.LayoutControlGroup6.Size = new System.Drawing.Size(1279, 379);
            this.LayoutControlGroup6.Text = "Secure Messaging";
            // 
            // ReferralNetUserIDLayoutControlItem
            // 
            this.ReferralNetUserIDLayoutControlItem.Control = this.ReferralNetUserIDTextEdit;
            this.ReferralNetUserIDLayoutControlItem.CustomizationFormText = "Referral Net User ID";
            this.ReferralNetUserIDLayoutControlItem.Location = new System.Drawing.Point(0, 114);
            this.ReferralNetUserIDLayoutControlItem.Name = "ReferralNetUserIDLayoutControlItem";
            this.ReferralNetUserIDLayoutControlItem.Size = new System.Drawing.Size(1135, 62);
            this.ReferralNetUserIDLayoutControlItem.Text = "Referral Net User ID";
            this.ReferralNetUserIDLayoutControlItem.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ArgusEmailAddressLayoutItem
            // 
            this.ArgusEmailAddressLayoutItem.Control = this.ArgusEmailAddressTextEdit;
            this.ArgusEmailAddressLayoutItem.CustomizationFormText = "Argus Email Address";
            this.ArgusEmailAddressLayoutItem.Location = new System.Drawing.Point(0, 52);
            this.ArgusEmailAddressLayoutItem.Name = "ArgusEmailAddressLayoutItem";
            this.ArgusEmailAddressLayoutItem.Size = new System.Drawing.Size(1135, 62);
            this.ArgusEmailAddressLayoutItem.Text = "Argus Id";
            this.ArgusEmailAddressLayoutItem.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerSecureMessagingProvider
            // 
            this.ItemForReferrerSecureMessagingProvider.Control = this.ReferrerSecureMessagingProviderLookupEdit;
            this.ItemForReferrerSecureMessagingProvider.CustomizationFormText = "Secure Messaging";
            this.ItemForReferrerSecureMessagingProvider.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerSecureMessagingProvider.Name = "ItemForReferrerSecureMessagingProvider";
            this.ItemForReferrerSecureMessagingProvider.Size = new System.Drawing.Size(597, 52);
            this.ItemForReferrerSecureMessagingProvider.Text = "Secure Messaging";
            this.ItemForReferrerSecureMessagingProvider.TextSize = new System.Drawing.Size(283, 33);
            // 
            // VelviTiaLayoutControlItem
            // 
            this.VelviTiaLayoutControlItem.Control = this.VelviTiaUserIDTextEdit;
            this.VelviTiaLayoutControlItem.CustomizationFormText = "VelviTia User ID";
            this.VelviTiaLayoutControlItem.Location = new System.Drawing.Point(0, 176);
            this.VelviTiaLayoutControlItem.Name = "VelviTiaLayoutControlItem";
            this.VelviTiaLayoutControlItem.Size = new System.Drawing.Size(1135, 52);
            this.VelviTiaLayoutControlItem.Text = "VelviTia User ID";
            this.VelviTiaLayoutControlItem.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ArgusSearchLayoutControlItem
            // 
            this.ArgusSearchLayoutControlItem.Control = this.ArgusSearchButton;
            this.ArgusSearchLayoutControlItem.CustomizationFormText = "ArgusSearchLayoutControlItem";
            this.ArgusSearchLayoutControlItem.Location = new System.Drawing.Point(1135, 52);
            this.ArgusSearchLayoutControlItem.Name = "ArgusSearchLayoutControlItem";
            this.ArgusSearchLayoutControlItem.Size = new System.Drawing.Size(112, 62);
            this.ArgusSearchLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
            this.ArgusSearchLayoutControlItem.TextVisible = false;
            // 
            // ReferralNetSearchLayoutControlItem
            // 
            this.ReferralNetSearchLayoutControlItem.Control = this.ReferralNetSearchButton;
            this.ReferralNetSearchLayoutControlItem.CustomizationFormText = "ReferralNetSearchLayoutControlItem";
            this.ReferralNetSearchLayoutControlItem.Location = new System.Drawing.Point(1135, 114);
            this.ReferralNetSearchLayoutControlItem.Name = "ReferralNetSearchLayoutControlItem";
            this.ReferralNetSearchLayoutControlItem.Size = new System.Drawing.Size(112, 62);
            this.ReferralNetSearchLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
            this.ReferralNetSearchLayoutControlItem.TextVisible = false;
            // 
            // VelviTiaSearchLayoutControlItem
            // 
            this.VelviTiaSearchLayoutControlItem.Control = this.VelviTiaSearchButton;
            this.VelviTiaSearchLayoutControlItem.CustomizationFormText = "VelviTiaSearchLayoutControlItem";
            this.VelviTiaSearchLayoutControlItem.Location = new System.Drawing.Point(1135, 176);
            this.VelviTiaSearchLayoutControlItem.Name = "VelviTiaSearchLayoutControlItem";
            this.VelviTiaSearchLayoutControlItem.Size = new System.Drawing.Size(112, 62);
            this.VelviTiaSearchLayoutControlItem.TextSize = new System.Drawing.Size(0, 0);
            this.VelviTiaSearchLayoutControlItem.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(597, 0);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(650, 52);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // HealthLinkIDLayoutItem
            // 
            this.HealthLinkIDLayoutItem.Control = this.HealthLinkIDTextEdit;
            this.HealthLinkIDLayoutItem.CustomizationFormText = "Health Link";
            this.HealthLinkIDLayoutItem.Location = new System.Drawing.Point(0, 228);
            this.HealthLinkIDLayoutItem.Name = "HealthLinkIDLayoutItem";
            this.HealthLinkIDLayoutItem.Size = new System.Drawing.Size(1135, 72);
            this.HealthLinkIDLayoutItem.Text = "Health Link";
            this.HealthLinkIDLayoutItem.TextSize = new System.Drawing.Size(283, 33);
            // 
            // HealthLinkSearchLayoutItem
            // 
            this.HealthLinkSearchLayoutItem.Control = this.HealthLinkSearchButton;
            this.HealthLinkSearchLayoutItem.CustomizationFormText = "HealthLinkSearchLayoutItem";
            this.HealthLinkSearchLayoutItem.Location = new System.Drawing.Point(1135, 238);
            this.HealthLinkSearchLayoutItem.Name = "HealthLinkSearchLayoutItem";
            this.HealthLinkSearchLayoutItem.Size = new System.Drawing.Size(112, 62);
            this.HealthLinkSearchLayoutItem.TextSize = new System.Drawing.Size(0, 0);
            this.HealthLinkSearchLayoutItem.TextVisible = false;
            // 
            // LayoutControlGroup7
            // 
            this.LayoutControlGroup7.CustomizationFormText = "Email";
            this.LayoutControlGroup7.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ItemForReferrerEmail});
            this.LayoutControlGroup7.Location = new System.Drawing.Point(0, 575);
            this.LayoutControlGroup7.Name = "LayoutControlGroup7";
            this.LayoutControlGroup7.Padding = new DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8);
            this.LayoutControlGroup7.Size = new System.Drawing.Size(1279, 131);
            this.LayoutControlGroup7.Text = "Email";
            // 
            // ItemForReferrerEmail
            // 
            this.ItemForReferrerEmail.Control = this.ReferrerEmailTextEdit;
            this.ItemForReferrerEmail.CustomizationFormText = "Email Address";
            this.ItemForReferrerEmail.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerEmail.Name = "ItemForReferrerEmail";
            this.ItemForReferrerEmail.Size = new System.Drawing.Size(1247, 52);
            this.ItemForReferrerEmail.Text = "Email Address";
            this.ItemForReferrerEmail.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.txtHPIO;
            this.LayoutControlItem6.Location = new System.Drawing.Point(0, 104);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(637, 52);
            this.LayoutControlItem6.Text = "HPI-O";
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.txtHPII;
            this.LayoutControlItem7.Location = new System.Drawing.Point(637, 104);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(642, 52);
            this.LayoutControlItem7.Text = "HPI-I";
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(283, 33);
            // 
            // LayoutControlGroup3
            // 
            this.LayoutControlGroup3.AllowDrawBackground = false;
            this.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup1";
            this.LayoutControlGroup3.GroupBordersVisible = false;
            this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.ItemForReferrerInactive, this.ItemForReferrerATAPSCode, this.ItemForReferralSourceGUID, this.ItemForReferrerATAPSType, this.EmptySpaceItem3});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 1085);
            this.LayoutControlGroup3.Name = "autoGeneratedGroup1";
            this.LayoutControlGroup3.Size = new System.Drawing.Size(1279, 347);
            // 
            // ItemForReferrerInactive
            // 
            this.ItemForReferrerInactive.Control = this.ReferrerInactiveCheckEdit;
            this.ItemForReferrerInactive.CustomizationFormText = "Referrer Inactive";
            this.ItemForReferrerInactive.Location = new System.Drawing.Point(0, 0);
            this.ItemForReferrerInactive.Name = "ItemForReferrerInactive";
            this.ItemForReferrerInactive.Size = new System.Drawing.Size(642, 52);
            this.ItemForReferrerInactive.Text = "Referrer Inactive";
            this.ItemForReferrerInactive.TextSize = new System.Drawing.Size(0, 0);
            this.ItemForReferrerInactive.TextVisible = false;
            // 
            // ItemForReferrerATAPSCode
            // 
            this.ItemForReferrerATAPSCode.Control = this.ReferrerATAPSCodeTextEdit;
            this.ItemForReferrerATAPSCode.CustomizationFormText = "Referrer ATAPS Code";
            this.ItemForReferrerATAPSCode.Location = new System.Drawing.Point(0, 52);
            this.ItemForReferrerATAPSCode.Name = "ItemForReferrerATAPSCode";
            this.ItemForReferrerATAPSCode.Size = new System.Drawing.Size(642, 52);
            this.ItemForReferrerATAPSCode.Text = "Referrer ATAPS Code";
            this.ItemForReferrerATAPSCode.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferralSourceGUID
            // 
            this.ItemForReferralSourceGUID.Control = this.ReferralSourceGUIDLookUpEdit;
            this.ItemForReferralSourceGUID.CustomizationFormText = "Referral Source";
            this.ItemForReferralSourceGUID.Location = new System.Drawing.Point(642, 0);
            this.ItemForReferralSourceGUID.Name = "ItemForReferralSourceGUID";
            this.ItemForReferralSourceGUID.Size = new System.Drawing.Size(637, 52);
            this.ItemForReferralSourceGUID.Text = "Referral Source";
            this.ItemForReferralSourceGUID.TextSize = new System.Drawing.Size(283, 33);
            // 
            // ItemForReferrerATAPSType
            // 
            this.ItemForReferrerATAPSType.Control = this.ReferrerATAPSTypeTextEdit;
            this.ItemForReferrerATAPSType.CustomizationFormText = "Referrer ATAPS Type";
            this.ItemForReferrerATAPSType.Location = new System.Drawing.Point(642, 52);
            this.ItemForReferrerATAPSType.Name = "ItemForReferrerATAPSType";
            this.ItemForReferrerATAPSType.Size = new System.Drawing.Size(637, 52);
            this.ItemForReferrerATAPSType.Text = "Referrer ATAPS Type";
            this.ItemForReferrerATAPSType.TextSize = new System.Drawing.Size(283, 33);
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 104);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(1279, 243);
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // btnAddReferrer
            // 
            this.btnAddReferrer.Image = global::vellaLix.UI.My.Resources.Resources.add_16;
            this.btnAddReferrer.Location = new System.Drawing.Point(30, 30);
            this.btnAddReferrer.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.btnAddReferrer.Name = "btnAddReferrer";
            this.btnAddReferrer.Size = new System.Drawing.Size(347, 52);
            this.btnAddReferrer.StyleController = this.LayoutControl1;
            this.btnAddReferrer.TabIndex = 24;
            this.btnAddReferrer.Text = "Add New Referrer";
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.btnDelete);
            this.LayoutControl1.Controls.Add(this.DataLayoutControl1);
            this.LayoutControl1.Controls.Add(this.btnAddReferrer);
            this.LayoutControl1.Controls.Add(this.MaintenanceGridControl);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(2734, 358, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup8;
            this.LayoutControl1.Size = new System.Drawing.Size(1898, 1508);
            this.LayoutControl1.TabIndex = 4;
            // 
            // btnDelete
            // 
            this.btnDelete.Image = global::vellaLix.UI.My.Resources.Resources.delete_16;
            this.btnDelete.Location = new System.Drawing.Point(387, 30);
            this.btnDelete.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.btnDelete.Name = "btnDelete";
            this.btnDelete.Size = new System.Drawing.Size(146, 52);
            this.btnDelete.StyleController = this.LayoutControl1;
            this.btnDelete.TabIndex = 25;
            this.btnDelete.Text = "Delete";
            // 
            // LayoutControlGroup8
            // 
            this.LayoutControlGroup8.CustomizationFormText = "Root";
            this.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup8.GroupBordersVisible = false;
            this.LayoutControlGroup8.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem3, this.LayoutControlItem4, this.LayoutControlItem2, this.LayoutControlItem5, this.SplitterItem1, this.SimpleLabelItem1});
            this.LayoutControlGroup8.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup8.Name = "Root";
            this.LayoutControlGroup8.Size = new System.Drawing.Size(1898, 1508);
            this.LayoutControlGroup8.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.MaintenanceGridControl;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 105);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(513, 1353);
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.DataLayoutControl1;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(543, 0);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(1305, 1458);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.btnAddReferrer;
            this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(357, 62);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnDelete;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(357, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(156, 62);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // SplitterItem1
            // 
            this.SplitterItem1.AllowHotTrack = true;
            this.SplitterItem1.CustomizationFormText = "SplitterItem1";
            this.SplitterItem1.Location = new System.Drawing.Point(513, 0);
            this.SplitterItem1.Name = "SplitterItem1";
            this.SplitterItem1.Size = new System.Drawing.Size(30, 1458);
            // 
            // SimpleLabelItem1
            // 
            this.SimpleLabelItem1.AllowHotTrack = false;
            this.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = true;
            this.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.SimpleLabelItem1.Location = new System.Drawing.Point(0, 62);
            this.SimpleLabelItem1.Name = "SimpleLabelItem1";
            this.SimpleLabelItem1.Size = new System.Drawing.Size(513, 43);
            this.SimpleLabelItem1.Text = "*Inactive Referrers are shown in red";
            this.SimpleLabelItem1.TextSize = new System.Drawing.Size(433, 33);
            // 
            // ReferrersView
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(15F, 33F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.LayoutControl1);
            this.Margin = new System.Windows.Forms.Padding(8, 8, 8, 8);
            this.Name = "ReferrersView";
            this.Size = new System.Drawing.Size(1898, 1508);
            ((System.ComponentModel.ISupportInitialize)this.chkInactive).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrersBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.XpCollection1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvReferrers).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.btnEdit).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddTitle).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddReferralSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvPrint).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.DataLayoutControl1).EndInit();
            this.DataLayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.rgrpPostcodeStateLookup.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtHPII.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtHPIO.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerFirstNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerLastNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerOrganisationTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerPhone1TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerPhone2TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerFaxTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerAddressLine1TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerAddressLine2TextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerProviderIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerEmailTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralSourceGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerTitleGUIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PostcodeLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaUserIDTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerInactiveCheckEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerATAPSTypeTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerATAPSCodeTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferrerSecureMessagingProviderLookupEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerFirstName).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerOrganisation).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerLastName).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerTitleGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerAddressLine1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerAddressLine2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerPhone1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerPhone2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerFax).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerProviderID).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetUserIDLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerSecureMessagingProvider).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ArgusSearchLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReferralNetSearchLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.VelviTiaSearchLayoutControlItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkIDLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthLinkSearchLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerEmail).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerInactive).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerATAPSCode).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferralSourceGUID).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ItemForReferrerATAPSType).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).EndInit();
            this.ResumeLayout(false);
        }
    }
}
