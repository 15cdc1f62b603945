Namespace vellaLix.UI
Partial Class ReferrersView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements vellaLix.MPPresenter.IReferrers, IMaintenanceControlGrid

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colIsInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkInactive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ReferrersBindingSource = New System.Windows.Forms.BindingSource()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection()
        Me.gvReferrers = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colReferrerGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefOrganisation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddTitle = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddReferralSource = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gvPrint = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colReferrerGUID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerOrganisation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPhone1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPhone2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerAddressLine1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerAddressLine2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferralSourceGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerTitleGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArgusEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerSecureMessagingProvider = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferralNetUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVelviTiaUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerATAPSCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerATAPSType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastFirstName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerSuburb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerStateRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerTitleText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.rgrpPostcodeStateLookup = New DevExpress.XtraEditors.RadioGroup()
        Me.txtHPII = New DevExpress.XtraEditors.TextEdit()
        Me.txtHPIO = New DevExpress.XtraEditors.TextEdit()
        Me.VelviTiaSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferralNetSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArgusSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferrerFirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerLastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerOrganisationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPhone1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPhone2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerFaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerAddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerAddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerProviderIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerEmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralSourceGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferrerTitleGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PostcodeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArgusEmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralNetUserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VelviTiaUserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerInactiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ReferrerATAPSTypeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerATAPSCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerSecureMessagingProviderLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerFirstName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerOrganisation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerLastName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerTitleGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerAddressLine1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerAddressLine2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerPhone1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerPhone2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForReferrerFax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerProviderID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ReferralNetUserIDLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArgusEmailAddressLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerSecureMessagingProvider = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VelviTiaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArgusSearchLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferralNetSearchLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VelviTiaSearchLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerInactive = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerATAPSCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferralSourceGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerATAPSType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnAddReferrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.chkInactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvReferrers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddReferralSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.rgrpPostcodeStateLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHPII.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHPIO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerOrganisationTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerProviderIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralSourceGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerInactiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerATAPSTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerATAPSCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerSecureMessagingProviderLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerOrganisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerTitleGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerAddressLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerAddressLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerProviderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetUserIDLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusEmailAddressLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerSecureMessagingProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerInactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerATAPSCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferralSourceGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerATAPSType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colIsInactive
        '
        Me.colIsInactive.Caption = "Inactive"
        Me.colIsInactive.FieldName = "ReferrerInactive"
        Me.colIsInactive.Name = "colIsInactive"
        '
        'chkInactive
        '
        Me.chkInactive.AutoHeight = False
        Me.chkInactive.Caption = "Check"
        Me.chkInactive.DisplayValueChecked = "True"
        Me.chkInactive.DisplayValueUnchecked = "False"
        Me.chkInactive.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.chkInactive.Name = "chkInactive"
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.ReferrersBindingSource
        Me.MaintenanceGridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(16, 71)
        Me.MaintenanceGridControl.MainView = Me.gvReferrers
        Me.MaintenanceGridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaintenanceGridControl.MinimumSize = New System.Drawing.Size(0, 283)
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnEdit, Me.ddTitle, Me.ddReferralSource, Me.chkInactive})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(240, 644)
        Me.MaintenanceGridControl.TabIndex = 2
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvReferrers, Me.gvPrint})
        '
        'ReferrersBindingSource
        '
        Me.ReferrersBindingSource.DataSource = Me.XpCollection1
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(vellaLix.Data.Referrers)
        '
        'gvReferrers
        '
        Me.gvReferrers.Appearance.FocusedCell.BackColor = System.Drawing.Color.Transparent
        Me.gvReferrers.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvReferrers.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvReferrers.Appearance.FocusedCell.Options.UseFont = True
        Me.gvReferrers.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colReferrerGUID, Me.colReferrerLastFirstName, Me.colIsInactive, Me.colRefOrganisation})
        Me.gvReferrers.CustomizationFormBounds = New System.Drawing.Rectangle(2767, 490, 210, 172)
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colIsInactive
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 1
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvReferrers.FormatRules.Add(GridFormatRule1)
        Me.gvReferrers.GridControl = Me.MaintenanceGridControl
        Me.gvReferrers.Name = "gvReferrers"
        Me.gvReferrers.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvReferrers.OptionsDetail.AllowZoomDetail = False
        Me.gvReferrers.OptionsDetail.EnableMasterViewMode = False
        Me.gvReferrers.OptionsDetail.ShowDetailTabs = False
        Me.gvReferrers.OptionsDetail.SmartDetailExpand = False
        Me.gvReferrers.OptionsFind.AlwaysVisible = True
        Me.gvReferrers.OptionsFind.ShowClearButton = False
        Me.gvReferrers.OptionsFind.ShowCloseButton = False
        Me.gvReferrers.OptionsLayout.Columns.AddNewColumns = False
        Me.gvReferrers.OptionsLayout.Columns.RemoveOldColumns = False
        Me.gvReferrers.OptionsLayout.LayoutVersion = "5"
        Me.gvReferrers.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvReferrers.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvReferrers.OptionsView.ShowDetailButtons = False
        Me.gvReferrers.OptionsView.ShowGroupPanel = False
        Me.gvReferrers.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colReferrerLastFirstName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colReferrerGUID
        '
        Me.colReferrerGUID.FieldName = IDField
        Me.colReferrerGUID.Name = "colReferrerGUID"
        Me.colReferrerGUID.OptionsColumn.ReadOnly = True
        '
        'colReferrerLastFirstName
        '
        Me.colReferrerLastFirstName.Caption = "Referrer Name"
        Me.colReferrerLastFirstName.FieldName = FieldName
        Me.colReferrerLastFirstName.Name = "colReferrerLastFirstName"
        Me.colReferrerLastFirstName.OptionsColumn.AllowEdit = False
        Me.colReferrerLastFirstName.OptionsColumn.ReadOnly = True
        Me.colReferrerLastFirstName.Visible = True
        Me.colReferrerLastFirstName.VisibleIndex = 0
        '
        'colRefOrganisation
        '
        Me.colRefOrganisation.Caption = "Referrer Organisation"
        Me.colRefOrganisation.FieldName = "ReferrerOrganisation"
        Me.colRefOrganisation.Name = "colRefOrganisation"
        Me.colRefOrganisation.Visible = True
        Me.colRefOrganisation.VisibleIndex = 1
        '
        'btnEdit
        '
        Me.btnEdit.AutoHeight = False
        Me.btnEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ddTitle
        '
        Me.ddTitle.AutoHeight = False
        Me.ddTitle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddTitle.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "TitleGUID", 50, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Title", 26, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddTitle.DisplayMember = "Title"
        Me.ddTitle.Name = "ddTitle"
        Me.ddTitle.NullText = ""
        Me.ddTitle.ShowHeader = False
        Me.ddTitle.ValueMember = "TitleGUID"
        '
        'ddReferralSource
        '
        Me.ddReferralSource.AutoHeight = False
        Me.ddReferralSource.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddReferralSource.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceID", "ReferralSourceID", 178, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "ReferralSource", 154, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddReferralSource.DisplayMember = "ReferralSource"
        Me.ddReferralSource.Name = "ddReferralSource"
        Me.ddReferralSource.NullText = ""
        Me.ddReferralSource.ValueMember = "ReferralSourceID"
        '
        'gvPrint
        '
        Me.gvPrint.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colReferrerGUID1, Me.colReferrerFirstName, Me.colReferrerLastName, Me.colReferrerOrganisation, Me.colReferrerCreated, Me.colReferrerPhone1, Me.colReferrerPhone2, Me.colReferrerFax, Me.colReferrerAddressLine1, Me.colReferrerAddressLine2, Me.colReferrerProviderID, Me.colReferrerEmail, Me.colReferralSourceGUID, Me.colReferrerTitleGUID, Me.GridColumn1, Me.GridColumn2, Me.colArgusEmailAddress, Me.colReferrerSecureMessagingProvider, Me.colReferralNetUserID, Me.colVelviTiaUserID, Me.colReferrerInactive, Me.colReferrerATAPSCode, Me.colReferrerATAPSType, Me.colReferrerFullName, Me.colReferrerLastFirstName1, Me.colReferrerPostcode, Me.colReferrerSuburb, Me.colReferrerStateRegion, Me.colReferrerTitleText})
        Me.gvPrint.GridControl = Me.MaintenanceGridControl
        Me.gvPrint.Name = "gvPrint"
        '
        'colReferrerGUID1
        '
        Me.colReferrerGUID1.FieldName = IDField
        Me.colReferrerGUID1.Name = "colReferrerGUID1"
        Me.colReferrerGUID1.OptionsColumn.ReadOnly = True
        '
        'colReferrerFirstName
        '
        Me.colReferrerFirstName.FieldName = "ReferrerFirstName"
        Me.colReferrerFirstName.Name = "colReferrerFirstName"
        Me.colReferrerFirstName.Visible = True
        Me.colReferrerFirstName.VisibleIndex = 3
        '
        'colReferrerLastName
        '
        Me.colReferrerLastName.FieldName = "ReferrerLastName"
        Me.colReferrerLastName.Name = "colReferrerLastName"
        Me.colReferrerLastName.Visible = True
        Me.colReferrerLastName.VisibleIndex = 4
        '
        'colReferrerOrganisation
        '
        Me.colReferrerOrganisation.FieldName = "ReferrerOrganisation"
        Me.colReferrerOrganisation.Name = "colReferrerOrganisation"
        Me.colReferrerOrganisation.Visible = True
        Me.colReferrerOrganisation.VisibleIndex = 5
        '
        'colReferrerCreated
        '
        Me.colReferrerCreated.FieldName = "ReferrerCreated"
        Me.colReferrerCreated.Name = "colReferrerCreated"
        Me.colReferrerCreated.Visible = True
        Me.colReferrerCreated.VisibleIndex = 6
        '
        'colReferrerPhone1
        '
        Me.colReferrerPhone1.FieldName = "ReferrerPhone1"
        Me.colReferrerPhone1.Name = "colReferrerPhone1"
        Me.colReferrerPhone1.Visible = True
        Me.colReferrerPhone1.VisibleIndex = 7
        '
        'colReferrerPhone2
        '
        Me.colReferrerPhone2.FieldName = "ReferrerPhone2"
        Me.colReferrerPhone2.Name = "colReferrerPhone2"
        Me.colReferrerPhone2.Visible = True
        Me.colReferrerPhone2.VisibleIndex = 8
        '
        'colReferrerFax
        '
        Me.colReferrerFax.FieldName = "ReferrerFax"
        Me.colReferrerFax.Name = "colReferrerFax"
        Me.colReferrerFax.Visible = True
        Me.colReferrerFax.VisibleIndex = 9
        '
        'colReferrerAddressLine1
        '
        Me.colReferrerAddressLine1.FieldName = "ReferrerAddressLine1"
        Me.colReferrerAddressLine1.Name = "colReferrerAddressLine1"
        Me.colReferrerAddressLine1.Visible = True
        Me.colReferrerAddressLine1.VisibleIndex = 10
        '
        'colReferrerAddressLine2
        '
        Me.colReferrerAddressLine2.FieldName = "ReferrerAddressLine2"
        Me.colReferrerAddressLine2.Name = "colReferrerAddressLine2"
        Me.colReferrerAddressLine2.Visible = True
        Me.colReferrerAddressLine2.VisibleIndex = 11
        '
        'colReferrerProviderID
        '
        Me.colReferrerProviderID.FieldName = "ReferrerProviderID"
        Me.colReferrerProviderID.Name = "colReferrerProviderID"
        Me.colReferrerProviderID.Visible = True
        Me.colReferrerProviderID.VisibleIndex = 15
        '
        'colReferrerEmail
        '
        Me.colReferrerEmail.FieldName = "ReferrerEmail"
        Me.colReferrerEmail.Name = "colReferrerEmail"
        Me.colReferrerEmail.Visible = True
        Me.colReferrerEmail.VisibleIndex = 16
        '
        'colReferralSourceGUID
        '
        Me.colReferralSourceGUID.FieldName = "ReferralSourceGUID"
        Me.colReferralSourceGUID.Name = "colReferralSourceGUID"
        '
        'colReferrerTitleGUID
        '
        Me.colReferrerTitleGUID.FieldName = "ReferrerTitleGUID"
        Me.colReferrerTitleGUID.Name = "colReferrerTitleGUID"
        Me.colReferrerTitleGUID.Visible = True
        Me.colReferrerTitleGUID.VisibleIndex = 17
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "Postcode!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "Postcode!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colArgusEmailAddress
        '
        Me.colArgusEmailAddress.FieldName = "ArgusEmailAddress"
        Me.colArgusEmailAddress.Name = "colArgusEmailAddress"
        Me.colArgusEmailAddress.Visible = True
        Me.colArgusEmailAddress.VisibleIndex = 18
        '
        'colReferrerSecureMessagingProvider
        '
        Me.colReferrerSecureMessagingProvider.FieldName = "ReferrerSecureMessagingProvider"
        Me.colReferrerSecureMessagingProvider.Name = "colReferrerSecureMessagingProvider"
        Me.colReferrerSecureMessagingProvider.Visible = True
        Me.colReferrerSecureMessagingProvider.VisibleIndex = 19
        '
        'colReferralNetUserID
        '
        Me.colReferralNetUserID.FieldName = "ReferralNetUserID"
        Me.colReferralNetUserID.Name = "colReferralNetUserID"
        Me.colReferralNetUserID.Visible = True
        Me.colReferralNetUserID.VisibleIndex = 20
        '
        'colVelviTiaUserID
        '
        Me.colVelviTiaUserID.FieldName = "VelviTiaUserID"
        Me.colVelviTiaUserID.Name = "colVelviTiaUserID"
        Me.colVelviTiaUserID.Visible = True
        Me.colVelviTiaUserID.VisibleIndex = 21
        '
        'colReferrerInactive
        '
        Me.colReferrerInactive.FieldName = "ReferrerInactive"
        Me.colReferrerInactive.Name = "colReferrerInactive"
        Me.colReferrerInactive.Visible = True
        Me.colReferrerInactive.VisibleIndex = 22
        '
        'colReferrerATAPSCode
        '
        Me.colReferrerATAPSCode.FieldName = "ReferrerATAPSCode"
        Me.colReferrerATAPSCode.Name = "colReferrerATAPSCode"
        Me.colReferrerATAPSCode.Visible = True
        Me.colReferrerATAPSCode.VisibleIndex = 23
        '
        'colReferrerATAPSType
        '
        Me.colReferrerATAPSType.FieldName = "ReferrerATAPSType"
        Me.colReferrerATAPSType.Name = "colReferrerATAPSType"
        Me.colReferrerATAPSType.Visible = True
        Me.colReferrerATAPSType.VisibleIndex = 24
        '
        'colReferrerFullName
        '
        Me.colReferrerFullName.FieldName = "ReferrerFullName"
        Me.colReferrerFullName.Name = "colReferrerFullName"
        Me.colReferrerFullName.OptionsColumn.ReadOnly = True
        Me.colReferrerFullName.Visible = True
        Me.colReferrerFullName.VisibleIndex = 1
        '
        'colReferrerLastFirstName1
        '
        Me.colReferrerLastFirstName1.FieldName = FieldName
        Me.colReferrerLastFirstName1.Name = "colReferrerLastFirstName1"
        Me.colReferrerLastFirstName1.OptionsColumn.ReadOnly = True
        Me.colReferrerLastFirstName1.Visible = True
        Me.colReferrerLastFirstName1.VisibleIndex = 2
        '
        'colReferrerPostcode
        '
        Me.colReferrerPostcode.FieldName = "ReferrerPostcode"
        Me.colReferrerPostcode.Name = "colReferrerPostcode"
        Me.colReferrerPostcode.OptionsColumn.ReadOnly = True
        Me.colReferrerPostcode.Visible = True
        Me.colReferrerPostcode.VisibleIndex = 13
        '
        'colReferrerSuburb
        '
        Me.colReferrerSuburb.FieldName = "ReferrerSuburb"
        Me.colReferrerSuburb.Name = "colReferrerSuburb"
        Me.colReferrerSuburb.OptionsColumn.ReadOnly = True
        Me.colReferrerSuburb.Visible = True
        Me.colReferrerSuburb.VisibleIndex = 12
        '
        'colReferrerStateRegion
        '
        Me.colReferrerStateRegion.FieldName = "ReferrerStateRegion"
        Me.colReferrerStateRegion.Name = "colReferrerStateRegion"
        Me.colReferrerStateRegion.OptionsColumn.ReadOnly = True
        Me.colReferrerStateRegion.Visible = True
        Me.colReferrerStateRegion.VisibleIndex = 14
        '
        'colReferrerTitleText
        '
        Me.colReferrerTitleText.FieldName = "ReferrerTitleText"
        Me.colReferrerTitleText.Name = "colReferrerTitleText"
        Me.colReferrerTitleText.OptionsColumn.ReadOnly = True
        Me.colReferrerTitleText.Visible = True
        Me.colReferrerTitleText.VisibleIndex = 0
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.rgrpPostcodeStateLookup)
        Me.DataLayoutControl1.Controls.Add(Me.txtHPII)
        Me.DataLayoutControl1.Controls.Add(Me.txtHPIO)
        Me.DataLayoutControl1.Controls.Add(Me.VelviTiaSearchButton)
        Me.DataLayoutControl1.Controls.Add(Me.ReferralNetSearchButton)
        Me.DataLayoutControl1.Controls.Add(Me.ArgusSearchButton)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFirstNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerLastNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerOrganisationTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPhone1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPhone2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFaxTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerAddressLine1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerAddressLine2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerProviderIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerEmailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferralSourceGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerTitleGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.PostcodeLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ArgusEmailAddressTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferralNetUserIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.VelviTiaUserIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerInactiveCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerATAPSTypeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerATAPSCodeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerSecureMessagingProviderLookupEdit)
        Me.DataLayoutControl1.DataMember = Nothing
        Me.DataLayoutControl1.DataSource = Me.ReferrersBindingSource
        Me.DataLayoutControl1.Location = New System.Drawing.Point(268, 16)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1220, 259, 425, 507)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(601, 699)
        Me.DataLayoutControl1.TabIndex = 3
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'rgrpPostcodeStateLookup
        '
        Me.rgrpPostcodeStateLookup.EditValue = "Suburb"
        Me.rgrpPostcodeStateLookup.Location = New System.Drawing.Point(406, 291)
        Me.rgrpPostcodeStateLookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rgrpPostcodeStateLookup.Name = "rgrpPostcodeStateLookup"
        Me.rgrpPostcodeStateLookup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Suburb", "Suburb"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Postcode", "Postcode")})
        Me.rgrpPostcodeStateLookup.Size = New System.Drawing.Size(172, 26)
        Me.rgrpPostcodeStateLookup.StyleController = Me.DataLayoutControl1
        Me.rgrpPostcodeStateLookup.TabIndex = 28
        '
        'txtHPII
        '
        Me.txtHPII.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "HPII", True))
        Me.txtHPII.Location = New System.Drawing.Point(441, 69)
        Me.txtHPII.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtHPII.Name = "txtHPII"
        Me.txtHPII.Size = New System.Drawing.Size(149, 22)
        Me.txtHPII.StyleController = Me.DataLayoutControl1
        Me.txtHPII.TabIndex = 27
        '
        'txtHPIO
        '
        Me.txtHPIO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "HPIO", True))
        Me.txtHPIO.Location = New System.Drawing.Point(150, 69)
        Me.txtHPIO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtHPIO.Name = "txtHPIO"
        Me.txtHPIO.Size = New System.Drawing.Size(146, 22)
        Me.txtHPIO.StyleController = Me.DataLayoutControl1
        Me.txtHPIO.TabIndex = 26
        '
        'VelviTiaSearchButton
        '
        Me.VelviTiaSearchButton.Image = My.Resources.Search16
        Me.VelviTiaSearchButton.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.VelviTiaSearchButton.Location = New System.Drawing.Point(534, 539)
        Me.VelviTiaSearchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VelviTiaSearchButton.Name = "VelviTiaSearchButton"
        Me.VelviTiaSearchButton.Size = New System.Drawing.Size(44, 27)
        Me.VelviTiaSearchButton.StyleController = Me.DataLayoutControl1
        Me.VelviTiaSearchButton.TabIndex = 24
        '
        'ReferralNetSearchButton
        '
        Me.ReferralNetSearchButton.Image = My.Resources.Search16
        Me.ReferralNetSearchButton.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.ReferralNetSearchButton.Location = New System.Drawing.Point(534, 506)
        Me.ReferralNetSearchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferralNetSearchButton.Name = "ReferralNetSearchButton"
        Me.ReferralNetSearchButton.Size = New System.Drawing.Size(44, 27)
        Me.ReferralNetSearchButton.StyleController = Me.DataLayoutControl1
        Me.ReferralNetSearchButton.TabIndex = 24
        '
        'ArgusSearchButton
        '
        Me.ArgusSearchButton.Image = My.Resources.Search16
        Me.ArgusSearchButton.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.ArgusSearchButton.Location = New System.Drawing.Point(534, 473)
        Me.ArgusSearchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ArgusSearchButton.Name = "ArgusSearchButton"
        Me.ArgusSearchButton.Size = New System.Drawing.Size(44, 27)
        Me.ArgusSearchButton.StyleController = Me.DataLayoutControl1
        Me.ArgusSearchButton.TabIndex = 24
        '
        'ReferrerFirstNameTextEdit
        '
        Me.ReferrerFirstNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFirstName", True))
        Me.ReferrerFirstNameTextEdit.Location = New System.Drawing.Point(171, 11)
        Me.ReferrerFirstNameTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerFirstNameTextEdit.Name = "ReferrerFirstNameTextEdit"
        Me.ReferrerFirstNameTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReferrerFirstNameTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ReferrerFirstNameTextEdit.Properties.MaxLength = 50
        Me.ReferrerFirstNameTextEdit.Size = New System.Drawing.Size(167, 24)
        Me.ReferrerFirstNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFirstNameTextEdit.TabIndex = 4
        '
        'ReferrerLastNameTextEdit
        '
        Me.ReferrerLastNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerLastName", True))
        Me.ReferrerLastNameTextEdit.Location = New System.Drawing.Point(372, 11)
        Me.ReferrerLastNameTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerLastNameTextEdit.Name = "ReferrerLastNameTextEdit"
        Me.ReferrerLastNameTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReferrerLastNameTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ReferrerLastNameTextEdit.Properties.MaxLength = 50
        Me.ReferrerLastNameTextEdit.Size = New System.Drawing.Size(218, 24)
        Me.ReferrerLastNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerLastNameTextEdit.TabIndex = 5
        '
        'ReferrerOrganisationTextEdit
        '
        Me.ReferrerOrganisationTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerOrganisation", True))
        Me.ReferrerOrganisationTextEdit.Location = New System.Drawing.Point(150, 41)
        Me.ReferrerOrganisationTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerOrganisationTextEdit.Name = "ReferrerOrganisationTextEdit"
        Me.ReferrerOrganisationTextEdit.Properties.MaxLength = 100
        Me.ReferrerOrganisationTextEdit.Size = New System.Drawing.Size(146, 22)
        Me.ReferrerOrganisationTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerOrganisationTextEdit.TabIndex = 6
        '
        'ReferrerPhone1TextEdit
        '
        Me.ReferrerPhone1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerPhone1", True))
        Me.ReferrerPhone1TextEdit.Location = New System.Drawing.Point(162, 132)
        Me.ReferrerPhone1TextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerPhone1TextEdit.Name = "ReferrerPhone1TextEdit"
        Me.ReferrerPhone1TextEdit.Properties.MaxLength = 50
        Me.ReferrerPhone1TextEdit.Size = New System.Drawing.Size(137, 22)
        Me.ReferrerPhone1TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPhone1TextEdit.TabIndex = 7
        '
        'ReferrerPhone2TextEdit
        '
        Me.ReferrerPhone2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerPhone2", True))
        Me.ReferrerPhone2TextEdit.Location = New System.Drawing.Point(444, 132)
        Me.ReferrerPhone2TextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerPhone2TextEdit.Name = "ReferrerPhone2TextEdit"
        Me.ReferrerPhone2TextEdit.Properties.MaxLength = 50
        Me.ReferrerPhone2TextEdit.Size = New System.Drawing.Size(134, 22)
        Me.ReferrerPhone2TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPhone2TextEdit.TabIndex = 8
        '
        'ReferrerFaxTextEdit
        '
        Me.ReferrerFaxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFax", True))
        Me.ReferrerFaxTextEdit.Location = New System.Drawing.Point(162, 160)
        Me.ReferrerFaxTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerFaxTextEdit.Name = "ReferrerFaxTextEdit"
        Me.ReferrerFaxTextEdit.Properties.MaxLength = 50
        Me.ReferrerFaxTextEdit.Size = New System.Drawing.Size(137, 22)
        Me.ReferrerFaxTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFaxTextEdit.TabIndex = 9
        '
        'ReferrerAddressLine1TextEdit
        '
        Me.ReferrerAddressLine1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerAddressLine1", True))
        Me.ReferrerAddressLine1TextEdit.Location = New System.Drawing.Point(162, 235)
        Me.ReferrerAddressLine1TextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerAddressLine1TextEdit.Name = "ReferrerAddressLine1TextEdit"
        Me.ReferrerAddressLine1TextEdit.Properties.MaxLength = 100
        Me.ReferrerAddressLine1TextEdit.Size = New System.Drawing.Size(416, 22)
        Me.ReferrerAddressLine1TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerAddressLine1TextEdit.TabIndex = 10
        '
        'ReferrerAddressLine2TextEdit
        '
        Me.ReferrerAddressLine2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerAddressLine2", True))
        Me.ReferrerAddressLine2TextEdit.Location = New System.Drawing.Point(162, 263)
        Me.ReferrerAddressLine2TextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerAddressLine2TextEdit.Name = "ReferrerAddressLine2TextEdit"
        Me.ReferrerAddressLine2TextEdit.Properties.MaxLength = 100
        Me.ReferrerAddressLine2TextEdit.Size = New System.Drawing.Size(416, 22)
        Me.ReferrerAddressLine2TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerAddressLine2TextEdit.TabIndex = 11
        '
        'ReferrerProviderIDTextEdit
        '
        Me.ReferrerProviderIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerProviderID", True))
        Me.ReferrerProviderIDTextEdit.Location = New System.Drawing.Point(441, 41)
        Me.ReferrerProviderIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerProviderIDTextEdit.Name = "ReferrerProviderIDTextEdit"
        Me.ReferrerProviderIDTextEdit.Properties.MaxLength = 50
        Me.ReferrerProviderIDTextEdit.Size = New System.Drawing.Size(149, 22)
        Me.ReferrerProviderIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerProviderIDTextEdit.TabIndex = 12
        '
        'ReferrerEmailTextEdit
        '
        Me.ReferrerEmailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerEmail", True))
        Me.ReferrerEmailTextEdit.Location = New System.Drawing.Point(162, 370)
        Me.ReferrerEmailTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerEmailTextEdit.Name = "ReferrerEmailTextEdit"
        Me.ReferrerEmailTextEdit.Properties.MaxLength = 50
        Me.ReferrerEmailTextEdit.Size = New System.Drawing.Size(416, 22)
        Me.ReferrerEmailTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerEmailTextEdit.TabIndex = 13
        '
        'ReferralSourceGUIDLookUpEdit
        '
        Me.ReferralSourceGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferralSourceGUID", True))
        Me.ReferralSourceGUIDLookUpEdit.Location = New System.Drawing.Point(444, 584)
        Me.ReferralSourceGUIDLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferralSourceGUIDLookUpEdit.Name = "ReferralSourceGUIDLookUpEdit"
        Me.ReferralSourceGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralSourceGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceGUID", "Name14", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "Name15")})
        Me.ReferralSourceGUIDLookUpEdit.Properties.NullText = ""
        Me.ReferralSourceGUIDLookUpEdit.Properties.ShowHeader = False
        Me.ReferralSourceGUIDLookUpEdit.Size = New System.Drawing.Size(146, 22)
        Me.ReferralSourceGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ReferralSourceGUIDLookUpEdit.TabIndex = 14
        '
        'ReferrerTitleGUIDLookUpEdit
        '
        Me.ReferrerTitleGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerTitleGUID", True))
        Me.ReferrerTitleGUIDLookUpEdit.Location = New System.Drawing.Point(41, 11)
        Me.ReferrerTitleGUIDLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerTitleGUIDLookUpEdit.Name = "ReferrerTitleGUIDLookUpEdit"
        Me.ReferrerTitleGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerTitleGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "Name9", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Name10")})
        Me.ReferrerTitleGUIDLookUpEdit.Properties.NullText = ""
        Me.ReferrerTitleGUIDLookUpEdit.Properties.ShowHeader = False
        Me.ReferrerTitleGUIDLookUpEdit.Size = New System.Drawing.Size(94, 22)
        Me.ReferrerTitleGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerTitleGUIDLookUpEdit.TabIndex = 15
        '
        'PostcodeLookUpEdit
        '
        Me.PostcodeLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "Postcode!Key", True))
        Me.PostcodeLookUpEdit.Location = New System.Drawing.Point(162, 291)
        Me.PostcodeLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PostcodeLookUpEdit.Name = "PostcodeLookUpEdit"
        Me.PostcodeLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PostcodeLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Name11", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Name13"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Name12")})
        Me.PostcodeLookUpEdit.Properties.NullText = ""
        Me.PostcodeLookUpEdit.Properties.ShowHeader = False
        Me.PostcodeLookUpEdit.Size = New System.Drawing.Size(164, 22)
        Me.PostcodeLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.PostcodeLookUpEdit.TabIndex = 16
        '
        'ArgusEmailAddressTextEdit
        '
        Me.ArgusEmailAddressTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ArgusEmailAddress", True))
        Me.ArgusEmailAddressTextEdit.Location = New System.Drawing.Point(162, 473)
        Me.ArgusEmailAddressTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ArgusEmailAddressTextEdit.Name = "ArgusEmailAddressTextEdit"
        Me.ArgusEmailAddressTextEdit.Properties.MaxLength = 50
        Me.ArgusEmailAddressTextEdit.Size = New System.Drawing.Size(366, 22)
        Me.ArgusEmailAddressTextEdit.StyleController = Me.DataLayoutControl1
        Me.ArgusEmailAddressTextEdit.TabIndex = 17
        '
        'ReferralNetUserIDTextEdit
        '
        Me.ReferralNetUserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferralNetUserID", True))
        Me.ReferralNetUserIDTextEdit.Location = New System.Drawing.Point(162, 506)
        Me.ReferralNetUserIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit"
        Me.ReferralNetUserIDTextEdit.Properties.MaxLength = 100
        Me.ReferralNetUserIDTextEdit.Size = New System.Drawing.Size(366, 22)
        Me.ReferralNetUserIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferralNetUserIDTextEdit.TabIndex = 19
        '
        'VelviTiaUserIDTextEdit
        '
        Me.VelviTiaUserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "VelviTiaUserID", True))
        Me.VelviTiaUserIDTextEdit.Location = New System.Drawing.Point(162, 539)
        Me.VelviTiaUserIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VelviTiaUserIDTextEdit.Name = "VelviTiaUserIDTextEdit"
        Me.VelviTiaUserIDTextEdit.Properties.MaxLength = 50
        Me.VelviTiaUserIDTextEdit.Size = New System.Drawing.Size(366, 22)
        Me.VelviTiaUserIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.VelviTiaUserIDTextEdit.TabIndex = 20
        '
        'ReferrerInactiveCheckEdit
        '
        Me.ReferrerInactiveCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerInactive", True))
        Me.ReferrerInactiveCheckEdit.Location = New System.Drawing.Point(11, 584)
        Me.ReferrerInactiveCheckEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerInactiveCheckEdit.Name = "ReferrerInactiveCheckEdit"
        Me.ReferrerInactiveCheckEdit.Properties.Caption = "Referrer Inactive"
        Me.ReferrerInactiveCheckEdit.Size = New System.Drawing.Size(288, 20)
        Me.ReferrerInactiveCheckEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerInactiveCheckEdit.TabIndex = 21
        '
        'ReferrerATAPSTypeTextEdit
        '
        Me.ReferrerATAPSTypeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerATAPSType", True))
        Me.ReferrerATAPSTypeTextEdit.Location = New System.Drawing.Point(444, 612)
        Me.ReferrerATAPSTypeTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerATAPSTypeTextEdit.Name = "ReferrerATAPSTypeTextEdit"
        Me.ReferrerATAPSTypeTextEdit.Properties.MaxLength = 50
        Me.ReferrerATAPSTypeTextEdit.Size = New System.Drawing.Size(146, 22)
        Me.ReferrerATAPSTypeTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerATAPSTypeTextEdit.TabIndex = 23
        '
        'ReferrerATAPSCodeTextEdit
        '
        Me.ReferrerATAPSCodeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerATAPSCode", True))
        Me.ReferrerATAPSCodeTextEdit.EditValue = ""
        Me.ReferrerATAPSCodeTextEdit.Location = New System.Drawing.Point(150, 612)
        Me.ReferrerATAPSCodeTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerATAPSCodeTextEdit.Name = "ReferrerATAPSCodeTextEdit"
        Me.ReferrerATAPSCodeTextEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.ReferrerATAPSCodeTextEdit.Properties.MaxLength = 50
        Me.ReferrerATAPSCodeTextEdit.Size = New System.Drawing.Size(149, 22)
        Me.ReferrerATAPSCodeTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerATAPSCodeTextEdit.TabIndex = 22
        '
        'ReferrerSecureMessagingProviderLookupEdit
        '
        Me.ReferrerSecureMessagingProviderLookupEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerSecureMessagingProvider", True))
        Me.ReferrerSecureMessagingProviderLookupEdit.Location = New System.Drawing.Point(162, 445)
        Me.ReferrerSecureMessagingProviderLookupEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReferrerSecureMessagingProviderLookupEdit.Name = "ReferrerSecureMessagingProviderLookupEdit"
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.NullText = ""
        Me.ReferrerSecureMessagingProviderLookupEdit.Size = New System.Drawing.Size(124, 22)
        Me.ReferrerSecureMessagingProviderLookupEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerSecureMessagingProviderLookupEdit.TabIndex = 18
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 699)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerFirstName, Me.ItemForReferrerOrganisation, Me.ItemForReferrerLastName, Me.ItemForReferrerTitleGUID, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.ItemForReferrerProviderID, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(585, 573)
        '
        'ItemForReferrerFirstName
        '
        Me.ItemForReferrerFirstName.Control = Me.ReferrerFirstNameTextEdit
        Me.ItemForReferrerFirstName.CustomizationFormText = "First"
        Me.ItemForReferrerFirstName.Location = New System.Drawing.Point(130, 0)
        Me.ItemForReferrerFirstName.Name = "ItemForReferrerFirstName"
        Me.ItemForReferrerFirstName.Size = New System.Drawing.Size(203, 30)
        Me.ItemForReferrerFirstName.Text = "First"
        Me.ItemForReferrerFirstName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemForReferrerFirstName.TextSize = New System.Drawing.Size(25, 16)
        Me.ItemForReferrerFirstName.TextToControlDistance = 5
        '
        'ItemForReferrerOrganisation
        '
        Me.ItemForReferrerOrganisation.Control = Me.ReferrerOrganisationTextEdit
        Me.ItemForReferrerOrganisation.CustomizationFormText = "Organisation"
        Me.ItemForReferrerOrganisation.Location = New System.Drawing.Point(0, 30)
        Me.ItemForReferrerOrganisation.Name = "ItemForReferrerOrganisation"
        Me.ItemForReferrerOrganisation.Size = New System.Drawing.Size(291, 28)
        Me.ItemForReferrerOrganisation.Text = "Organisation"
        Me.ItemForReferrerOrganisation.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerLastName
        '
        Me.ItemForReferrerLastName.Control = Me.ReferrerLastNameTextEdit
        Me.ItemForReferrerLastName.CustomizationFormText = "Last"
        Me.ItemForReferrerLastName.Location = New System.Drawing.Point(333, 0)
        Me.ItemForReferrerLastName.Name = "ItemForReferrerLastName"
        Me.ItemForReferrerLastName.Size = New System.Drawing.Size(252, 30)
        Me.ItemForReferrerLastName.Text = "Last"
        Me.ItemForReferrerLastName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemForReferrerLastName.TextSize = New System.Drawing.Size(23, 16)
        Me.ItemForReferrerLastName.TextToControlDistance = 5
        '
        'ItemForReferrerTitleGUID
        '
        Me.ItemForReferrerTitleGUID.Control = Me.ReferrerTitleGUIDLookUpEdit
        Me.ItemForReferrerTitleGUID.CustomizationFormText = "Title"
        Me.ItemForReferrerTitleGUID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerTitleGUID.Name = "ItemForReferrerTitleGUID"
        Me.ItemForReferrerTitleGUID.Size = New System.Drawing.Size(130, 30)
        Me.ItemForReferrerTitleGUID.Text = "Title"
        Me.ItemForReferrerTitleGUID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ItemForReferrerTitleGUID.TextSize = New System.Drawing.Size(25, 16)
        Me.ItemForReferrerTitleGUID.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Address"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerAddressLine1, Me.ItemForReferrerAddressLine2, Me.LayoutControlItem1, Me.LayoutControlItem8})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 189)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(585, 135)
        Me.LayoutControlGroup4.Text = "Address"
        '
        'ItemForReferrerAddressLine1
        '
        Me.ItemForReferrerAddressLine1.Control = Me.ReferrerAddressLine1TextEdit
        Me.ItemForReferrerAddressLine1.CustomizationFormText = "Address Line1"
        Me.ItemForReferrerAddressLine1.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerAddressLine1.Name = "ItemForReferrerAddressLine1"
        Me.ItemForReferrerAddressLine1.Size = New System.Drawing.Size(561, 28)
        Me.ItemForReferrerAddressLine1.Text = "Address Line1"
        Me.ItemForReferrerAddressLine1.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerAddressLine2
        '
        Me.ItemForReferrerAddressLine2.Control = Me.ReferrerAddressLine2TextEdit
        Me.ItemForReferrerAddressLine2.CustomizationFormText = "Address Line2"
        Me.ItemForReferrerAddressLine2.Location = New System.Drawing.Point(0, 28)
        Me.ItemForReferrerAddressLine2.Name = "ItemForReferrerAddressLine2"
        Me.ItemForReferrerAddressLine2.Size = New System.Drawing.Size(561, 28)
        Me.ItemForReferrerAddressLine2.Text = "Address Line2"
        Me.ItemForReferrerAddressLine2.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PostcodeLookUpEdit
        Me.LayoutControlItem1.CustomizationFormText = "State/Region/Province"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem1.Name = "ItemForPostcode!Key"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(309, 32)
        Me.LayoutControlItem1.Text = "Suburb/Postcode"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.rgrpPostcodeStateLookup
        Me.LayoutControlItem8.Location = New System.Drawing.Point(309, 56)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(252, 32)
        Me.LayoutControlItem8.Text = "Lookup By..."
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(69, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Phone"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerPhone1, Me.ItemForReferrerPhone2, Me.EmptySpaceItem1, Me.ItemForReferrerFax})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(585, 103)
        Me.LayoutControlGroup5.Text = "Phone"
        '
        'ItemForReferrerPhone1
        '
        Me.ItemForReferrerPhone1.Control = Me.ReferrerPhone1TextEdit
        Me.ItemForReferrerPhone1.CustomizationFormText = "Phone1"
        Me.ItemForReferrerPhone1.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerPhone1.Name = "ItemForReferrerPhone1"
        Me.ItemForReferrerPhone1.Size = New System.Drawing.Size(282, 28)
        Me.ItemForReferrerPhone1.Text = "Phone1"
        Me.ItemForReferrerPhone1.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerPhone2
        '
        Me.ItemForReferrerPhone2.Control = Me.ReferrerPhone2TextEdit
        Me.ItemForReferrerPhone2.CustomizationFormText = "Phone2"
        Me.ItemForReferrerPhone2.Location = New System.Drawing.Point(282, 0)
        Me.ItemForReferrerPhone2.Name = "ItemForReferrerPhone2"
        Me.ItemForReferrerPhone2.Size = New System.Drawing.Size(279, 28)
        Me.ItemForReferrerPhone2.Text = "Phone2"
        Me.ItemForReferrerPhone2.TextSize = New System.Drawing.Size(136, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(282, 28)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(279, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForReferrerFax
        '
        Me.ItemForReferrerFax.Control = Me.ReferrerFaxTextEdit
        Me.ItemForReferrerFax.CustomizationFormText = "Fax"
        Me.ItemForReferrerFax.Location = New System.Drawing.Point(0, 28)
        Me.ItemForReferrerFax.Name = "ItemForReferrerFax"
        Me.ItemForReferrerFax.Size = New System.Drawing.Size(282, 28)
        Me.ItemForReferrerFax.Text = "Fax"
        Me.ItemForReferrerFax.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerProviderID
        '
        Me.ItemForReferrerProviderID.Control = Me.ReferrerProviderIDTextEdit
        Me.ItemForReferrerProviderID.CustomizationFormText = "Provider Number (ID)"
        Me.ItemForReferrerProviderID.Location = New System.Drawing.Point(291, 30)
        Me.ItemForReferrerProviderID.Name = "ItemForReferrerProviderID"
        Me.ItemForReferrerProviderID.Size = New System.Drawing.Size(294, 28)
        Me.ItemForReferrerProviderID.Text = "Provider Number (ID)"
        Me.ItemForReferrerProviderID.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Secure Messaging"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ReferralNetUserIDLayoutControlItem, Me.ArgusEmailAddressLayoutItem, Me.ItemForReferrerSecureMessagingProvider, Me.VelviTiaLayoutControlItem, Me.ArgusSearchLayoutControlItem, Me.ReferralNetSearchLayoutControlItem, Me.VelviTiaSearchLayoutControlItem, Me.EmptySpaceItem2})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 399)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(585, 174)
        Me.LayoutControlGroup6.Text = "Secure Messaging"
        '
        'ReferralNetUserIDLayoutControlItem
        '
        Me.ReferralNetUserIDLayoutControlItem.Control = Me.ReferralNetUserIDTextEdit
        Me.ReferralNetUserIDLayoutControlItem.CustomizationFormText = "Referral Net User ID"
        Me.ReferralNetUserIDLayoutControlItem.Location = New System.Drawing.Point(0, 61)
        Me.ReferralNetUserIDLayoutControlItem.Name = "ReferralNetUserIDLayoutControlItem"
        Me.ReferralNetUserIDLayoutControlItem.Size = New System.Drawing.Size(511, 33)
        Me.ReferralNetUserIDLayoutControlItem.Text = "Referral Net User ID"
        Me.ReferralNetUserIDLayoutControlItem.TextSize = New System.Drawing.Size(136, 16)
        '
        'ArgusEmailAddressLayoutItem
        '
        Me.ArgusEmailAddressLayoutItem.Control = Me.ArgusEmailAddressTextEdit
        Me.ArgusEmailAddressLayoutItem.CustomizationFormText = "Argus Email Address"
        Me.ArgusEmailAddressLayoutItem.Location = New System.Drawing.Point(0, 28)
        Me.ArgusEmailAddressLayoutItem.Name = "ArgusEmailAddressLayoutItem"
        Me.ArgusEmailAddressLayoutItem.Size = New System.Drawing.Size(511, 33)
        Me.ArgusEmailAddressLayoutItem.Text = "Argus ID"
        Me.ArgusEmailAddressLayoutItem.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerSecureMessagingProvider
        '
        Me.ItemForReferrerSecureMessagingProvider.Control = Me.ReferrerSecureMessagingProviderLookupEdit
        Me.ItemForReferrerSecureMessagingProvider.CustomizationFormText = "Secure Messaging"
        Me.ItemForReferrerSecureMessagingProvider.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerSecureMessagingProvider.Name = "ItemForReferrerSecureMessagingProvider"
        Me.ItemForReferrerSecureMessagingProvider.Size = New System.Drawing.Size(269, 28)
        Me.ItemForReferrerSecureMessagingProvider.Text = "Secure Messaging"
        Me.ItemForReferrerSecureMessagingProvider.TextSize = New System.Drawing.Size(136, 16)
        '
        'VelviTiaLayoutControlItem
        '
        Me.VelviTiaLayoutControlItem.Control = Me.VelviTiaUserIDTextEdit
        Me.VelviTiaLayoutControlItem.CustomizationFormText = "VelviTia User ID"
        Me.VelviTiaLayoutControlItem.Location = New System.Drawing.Point(0, 94)
        Me.VelviTiaLayoutControlItem.Name = "VelviTiaLayoutControlItem"
        Me.VelviTiaLayoutControlItem.Size = New System.Drawing.Size(511, 33)
        Me.VelviTiaLayoutControlItem.Text = "VelviTia User ID"
        Me.VelviTiaLayoutControlItem.TextSize = New System.Drawing.Size(136, 16)
        '
        'ArgusSearchLayoutControlItem
        '
        Me.ArgusSearchLayoutControlItem.Control = Me.ArgusSearchButton
        Me.ArgusSearchLayoutControlItem.CustomizationFormText = "ArgusSearchLayoutControlItem"
        Me.ArgusSearchLayoutControlItem.Location = New System.Drawing.Point(511, 28)
        Me.ArgusSearchLayoutControlItem.Name = "ArgusSearchLayoutControlItem"
        Me.ArgusSearchLayoutControlItem.Size = New System.Drawing.Size(50, 33)
        Me.ArgusSearchLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ArgusSearchLayoutControlItem.TextVisible = False
        '
        'ReferralNetSearchLayoutControlItem
        '
        Me.ReferralNetSearchLayoutControlItem.Control = Me.ReferralNetSearchButton
        Me.ReferralNetSearchLayoutControlItem.CustomizationFormText = "ReferralNetSearchLayoutControlItem"
        Me.ReferralNetSearchLayoutControlItem.Location = New System.Drawing.Point(511, 61)
        Me.ReferralNetSearchLayoutControlItem.Name = "ReferralNetSearchLayoutControlItem"
        Me.ReferralNetSearchLayoutControlItem.Size = New System.Drawing.Size(50, 33)
        Me.ReferralNetSearchLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReferralNetSearchLayoutControlItem.TextVisible = False
        '
        'VelviTiaSearchLayoutControlItem
        '
        Me.VelviTiaSearchLayoutControlItem.Control = Me.VelviTiaSearchButton
        Me.VelviTiaSearchLayoutControlItem.CustomizationFormText = "VelviTiaSearchLayoutControlItem"
        Me.VelviTiaSearchLayoutControlItem.Location = New System.Drawing.Point(511, 94)
        Me.VelviTiaSearchLayoutControlItem.Name = "VelviTiaSearchLayoutControlItem"
        Me.VelviTiaSearchLayoutControlItem.Size = New System.Drawing.Size(50, 33)
        Me.VelviTiaSearchLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.VelviTiaSearchLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(269, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(292, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Email"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerEmail})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 8, 8)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(585, 75)
        Me.LayoutControlGroup7.Text = "Email"
        '
        'ItemForReferrerEmail
        '
        Me.ItemForReferrerEmail.Control = Me.ReferrerEmailTextEdit
        Me.ItemForReferrerEmail.CustomizationFormText = "Email Address"
        Me.ItemForReferrerEmail.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerEmail.Name = "ItemForReferrerEmail"
        Me.ItemForReferrerEmail.Size = New System.Drawing.Size(561, 28)
        Me.ItemForReferrerEmail.Text = "Email Address"
        Me.ItemForReferrerEmail.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtHPIO
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(291, 28)
        Me.LayoutControlItem6.Text = "HPI-O"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtHPII
        Me.LayoutControlItem7.Location = New System.Drawing.Point(291, 58)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(294, 28)
        Me.LayoutControlItem7.Text = "HPI-I"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup1"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerInactive, Me.ItemForReferrerATAPSCode, Me.ItemForReferralSourceGUID, Me.ItemForReferrerATAPSType, Me.EmptySpaceItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 573)
        Me.LayoutControlGroup3.Name = "autoGeneratedGroup1"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(585, 110)
        '
        'ItemForReferrerInactive
        '
        Me.ItemForReferrerInactive.Control = Me.ReferrerInactiveCheckEdit
        Me.ItemForReferrerInactive.CustomizationFormText = "Referrer Inactive"
        Me.ItemForReferrerInactive.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerInactive.Name = "ItemForReferrerInactive"
        Me.ItemForReferrerInactive.Size = New System.Drawing.Size(294, 28)
        Me.ItemForReferrerInactive.Text = "Referrer Inactive"
        Me.ItemForReferrerInactive.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerInactive.TextVisible = False
        '
        'ItemForReferrerATAPSCode
        '
        Me.ItemForReferrerATAPSCode.Control = Me.ReferrerATAPSCodeTextEdit
        Me.ItemForReferrerATAPSCode.CustomizationFormText = "Referrer ATAPS Code"
        Me.ItemForReferrerATAPSCode.Location = New System.Drawing.Point(0, 28)
        Me.ItemForReferrerATAPSCode.Name = "ItemForReferrerATAPSCode"
        Me.ItemForReferrerATAPSCode.Size = New System.Drawing.Size(294, 28)
        Me.ItemForReferrerATAPSCode.Text = "Referrer ATAPS Code"
        Me.ItemForReferrerATAPSCode.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferralSourceGUID
        '
        Me.ItemForReferralSourceGUID.Control = Me.ReferralSourceGUIDLookUpEdit
        Me.ItemForReferralSourceGUID.CustomizationFormText = "Referral Source"
        Me.ItemForReferralSourceGUID.Location = New System.Drawing.Point(294, 0)
        Me.ItemForReferralSourceGUID.Name = "ItemForReferralSourceGUID"
        Me.ItemForReferralSourceGUID.Size = New System.Drawing.Size(291, 28)
        Me.ItemForReferralSourceGUID.Text = "Referral Source"
        Me.ItemForReferralSourceGUID.TextSize = New System.Drawing.Size(136, 16)
        '
        'ItemForReferrerATAPSType
        '
        Me.ItemForReferrerATAPSType.Control = Me.ReferrerATAPSTypeTextEdit
        Me.ItemForReferrerATAPSType.CustomizationFormText = "Referrer ATAPS Type"
        Me.ItemForReferrerATAPSType.Location = New System.Drawing.Point(294, 28)
        Me.ItemForReferrerATAPSType.Name = "ItemForReferrerATAPSType"
        Me.ItemForReferrerATAPSType.Size = New System.Drawing.Size(291, 28)
        Me.ItemForReferrerATAPSType.Text = "Referrer ATAPS Type"
        Me.ItemForReferrerATAPSType.TextSize = New System.Drawing.Size(136, 16)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 56)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(585, 54)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnAddReferrer
        '
        Me.btnAddReferrer.Image = My.Resources.add_16
        Me.btnAddReferrer.Location = New System.Drawing.Point(16, 16)
        Me.btnAddReferrer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddReferrer.Name = "btnAddReferrer"
        Me.btnAddReferrer.Size = New System.Drawing.Size(165, 27)
        Me.btnAddReferrer.StyleController = Me.LayoutControl1
        Me.btnAddReferrer.TabIndex = 24
        Me.btnAddReferrer.Text = "Add New Referrer"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnDelete)
        Me.LayoutControl1.Controls.Add(Me.DataLayoutControl1)
        Me.LayoutControl1.Controls.Add(Me.btnAddReferrer)
        Me.LayoutControl1.Controls.Add(Me.MaintenanceGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(2734, 358, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup8
        Me.LayoutControl1.Size = New System.Drawing.Size(885, 731)
        Me.LayoutControl1.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.delete_16
        Me.btnDelete.Location = New System.Drawing.Point(187, 16)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(69, 27)
        Me.btnDelete.StyleController = Me.LayoutControl1
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.Text = "Delete"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Root"
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.SplitterItem1, Me.SimpleLabelItem1})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "Root"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(885, 731)
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(246, 650)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DataLayoutControl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(607, 705)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnAddReferrer
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(171, 33)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnDelete
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(75, 33)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(246, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(6, 705)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 33)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(246, 22)
        Me.SimpleLabelItem1.Text = "*Inactive Referrers are shown in red"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(211, 16)
        '
        'ReferrersView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ReferrersView"
        Me.Size = New System.Drawing.Size(885, 731)
        CType(Me.chkInactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReferrers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddReferralSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.rgrpPostcodeStateLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHPII.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHPIO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerOrganisationTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerProviderIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralSourceGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerInactiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerATAPSTypeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerATAPSCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerSecureMessagingProviderLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerOrganisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerTitleGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerAddressLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerAddressLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerProviderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetUserIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusEmailAddressLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerSecureMessagingProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerInactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerATAPSCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferralSourceGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerATAPSType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents colIsInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkInactive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReferrersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents gvReferrers As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReferrerGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerLastFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefOrganisation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ddTitle As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddReferralSource As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gvPrint As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colReferrerGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerOrganisation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerPhone1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerPhone2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerAddressLine1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerAddressLine2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerProviderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferralSourceGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerTitleGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArgusEmailAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerSecureMessagingProvider As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferralNetUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVelviTiaUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerATAPSCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerATAPSType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerLastFirstName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerPostcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerSuburb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerStateRegion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferrerTitleText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents rgrpPostcodeStateLookup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtHPII As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHPIO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VelviTiaSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferralNetSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ArgusSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferrerFirstNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerLastNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerOrganisationTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerPhone1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerPhone2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerFaxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerAddressLine1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerAddressLine2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerProviderIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerEmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferralSourceGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ReferrerTitleGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PostcodeLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ArgusEmailAddressTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferralNetUserIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VelviTiaUserIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerInactiveCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReferrerATAPSTypeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerATAPSCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerSecureMessagingProviderLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerFirstName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerOrganisation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerLastName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerTitleGUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerAddressLine1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerAddressLine2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerPhone1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerPhone2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemForReferrerFax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerProviderID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ReferralNetUserIDLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusEmailAddressLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerSecureMessagingProvider As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VelviTiaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusSearchLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferralNetSearchLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VelviTiaSearchLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForReferrerInactive As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerATAPSCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferralSourceGUID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForReferrerATAPSType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAddReferrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
