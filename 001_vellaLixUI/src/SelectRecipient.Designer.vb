Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars

Namespace vellaLix.UI
Partial Class SelectRecipient
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
        Me.ReferrersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ReferrerGUIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerTitleGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferrerTitleDescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerFirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerLastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerOrganisationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerCreatedDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ReferrerFullNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerLastFirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPhone1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPhone2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerFaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerAddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerAddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPostcodeGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferrerProviderIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerSuburbTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPostcodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerStateRegionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerEmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerFullNameAndTitleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralSourceGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArgusEmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralNetUserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VelviTiaUserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerSecureMessagingProviderLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemForReferrerGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerTitleDescription = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerCreated = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerFullName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerLastFirstName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerSuburb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerPostcode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerStateRegion = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerFullNameAndTitle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferrerTitleGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerOrganisation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerPhone1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerAddressLine1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerAddressLine2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerPostcodeGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerProviderID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForArgusEmailAddress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerSecureMessagingProvider = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerFirstName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerLastName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerPhone2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerFax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferrerEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForReferralSourceGUID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForReferralNetUserID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForVelviTiaUserID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grdAddress = New DevExpress.XtraGrid.GridControl()
        Me.gvAddress = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colReferrerGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerTitleGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerTitleDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerOrganisation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPhone1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPhone2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerAddressLine1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerAddressLine2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPostcodeGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerSuburb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerPostcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerStateID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerStateRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFullNameAndTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferralSourceGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArgusEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerSecureMessagingProvider = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferralNetUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVelviTiaUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.barbtnitmNew = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmDelete = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmSave = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmSend = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmCancel = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.baritmReferrerInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ReferrersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.ReferrerGUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerTitleDescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerOrganisationTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerCreatedDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerCreatedDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFullNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerLastFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPostcodeGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerProviderIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerSuburbTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPostcodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerStateRegionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFullNameAndTitleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralSourceGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerSecureMessagingProviderLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerTitleDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerCreated, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFullName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerLastFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerSuburb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPostcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerStateRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFullNameAndTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerTitleGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerOrganisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerAddressLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerAddressLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPostcodeGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerProviderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForArgusEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerSecureMessagingProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferrerEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferralSourceGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForReferralNetUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForVelviTiaUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DataNavigator1)
        Me.LayoutControl1.Controls.Add(Me.DataLayoutControl1)
        Me.LayoutControl1.Controls.Add(Me.grdAddress)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(741, 565)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'DataNavigator1
        '
        Me.DataNavigator1.DataSource = Me.ReferrersBindingSource
        Me.DataNavigator1.Location = New System.Drawing.Point(264, 534)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.Size = New System.Drawing.Size(213, 19)
        Me.DataNavigator1.StyleController = Me.LayoutControl1
        Me.DataNavigator1.TabIndex = 4
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'ReferrersBindingSource
        '
        Me.ReferrersBindingSource.DataSource = Me.XpCollection1
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(vellaLix.Data.Referrers)
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerGUIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerTitleGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerTitleDescriptionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFirstNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerLastNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerOrganisationTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerCreatedDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFullNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerLastFirstNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPhone1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPhone2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFaxTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerAddressLine1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerAddressLine2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPostcodeGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerProviderIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerSuburbTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerPostcodeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerStateRegionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerEmailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerFullNameAndTitleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferralSourceGUIDLookUpEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ArgusEmailAddressTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferralNetUserIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.VelviTiaUserIDTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ReferrerSecureMessagingProviderLookupEdit)
        Me.DataLayoutControl1.DataSource = Me.ReferrersBindingSource
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerGUID, Me.ItemForReferrerTitleDescription, Me.ItemForReferrerCreated, Me.ItemForReferrerFullName, Me.ItemForReferrerLastFirstName, Me.ItemForReferrerSuburb, Me.ItemForReferrerPostcode, Me.ItemForReferrerStateRegion, Me.ItemForReferrerFullNameAndTitle})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(12, 225)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup2
        Me.DataLayoutControl1.Size = New System.Drawing.Size(717, 305)
        Me.DataLayoutControl1.TabIndex = 6
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'ReferrerGUIDTextEdit
        '
        Me.ReferrerGUIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerGUID", True))
        Me.ReferrerGUIDTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerGUIDTextEdit.Name = "ReferrerGUIDTextEdit"
        Me.ReferrerGUIDTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerGUIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerGUIDTextEdit.TabIndex = 4
        '
        'ReferrerTitleGUIDLookUpEdit
        '
        Me.ReferrerTitleGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerTitleGUID", True))
        Me.ReferrerTitleGUIDLookUpEdit.Location = New System.Drawing.Point(146, 12)
        Me.ReferrerTitleGUIDLookUpEdit.Name = "ReferrerTitleGUIDLookUpEdit"
        Me.ReferrerTitleGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerTitleGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "Name5", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "Name6")})
        Me.ReferrerTitleGUIDLookUpEdit.Properties.NullText = "<Not Selected>"
        Me.ReferrerTitleGUIDLookUpEdit.Properties.ShowFooter = False
        Me.ReferrerTitleGUIDLookUpEdit.Properties.ShowHeader = False
        Me.ReferrerTitleGUIDLookUpEdit.Size = New System.Drawing.Size(103, 20)
        Me.ReferrerTitleGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerTitleGUIDLookUpEdit.TabIndex = 5
        '
        'ReferrerTitleDescriptionTextEdit
        '
        Me.ReferrerTitleDescriptionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerTitleDescription", True))
        Me.ReferrerTitleDescriptionTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerTitleDescriptionTextEdit.Name = "ReferrerTitleDescriptionTextEdit"
        Me.ReferrerTitleDescriptionTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerTitleDescriptionTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerTitleDescriptionTextEdit.TabIndex = 6
        '
        'ReferrerFirstNameTextEdit
        '
        Me.ReferrerFirstNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFirstName", True))
        Me.ReferrerFirstNameTextEdit.Location = New System.Drawing.Point(309, 12)
        Me.ReferrerFirstNameTextEdit.Name = "ReferrerFirstNameTextEdit"
        Me.ReferrerFirstNameTextEdit.Size = New System.Drawing.Size(146, 20)
        Me.ReferrerFirstNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFirstNameTextEdit.TabIndex = 7
        '
        'ReferrerLastNameTextEdit
        '
        Me.ReferrerLastNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerLastName", True))
        Me.ReferrerLastNameTextEdit.Location = New System.Drawing.Point(514, 12)
        Me.ReferrerLastNameTextEdit.Name = "ReferrerLastNameTextEdit"
        Me.ReferrerLastNameTextEdit.Size = New System.Drawing.Size(191, 20)
        Me.ReferrerLastNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerLastNameTextEdit.TabIndex = 8
        '
        'ReferrerOrganisationTextEdit
        '
        Me.ReferrerOrganisationTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerOrganisation", True))
        Me.ReferrerOrganisationTextEdit.Location = New System.Drawing.Point(146, 36)
        Me.ReferrerOrganisationTextEdit.Name = "ReferrerOrganisationTextEdit"
        Me.ReferrerOrganisationTextEdit.Size = New System.Drawing.Size(559, 20)
        Me.ReferrerOrganisationTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerOrganisationTextEdit.TabIndex = 9
        '
        'ReferrerCreatedDateEdit
        '
        Me.ReferrerCreatedDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerCreated", True))
        Me.ReferrerCreatedDateEdit.EditValue = Nothing
        Me.ReferrerCreatedDateEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerCreatedDateEdit.Name = "ReferrerCreatedDateEdit"
        Me.ReferrerCreatedDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerCreatedDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ReferrerCreatedDateEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerCreatedDateEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerCreatedDateEdit.TabIndex = 10
        '
        'ReferrerFullNameTextEdit
        '
        Me.ReferrerFullNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFullName", True))
        Me.ReferrerFullNameTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerFullNameTextEdit.Name = "ReferrerFullNameTextEdit"
        Me.ReferrerFullNameTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerFullNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFullNameTextEdit.TabIndex = 11
        '
        'ReferrerLastFirstNameTextEdit
        '
        Me.ReferrerLastFirstNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerLastFirstName", True))
        Me.ReferrerLastFirstNameTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerLastFirstNameTextEdit.Name = "ReferrerLastFirstNameTextEdit"
        Me.ReferrerLastFirstNameTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerLastFirstNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerLastFirstNameTextEdit.TabIndex = 12
        '
        'ReferrerPhone1TextEdit
        '
        Me.ReferrerPhone1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerPhone1", True))
        Me.ReferrerPhone1TextEdit.Location = New System.Drawing.Point(146, 60)
        Me.ReferrerPhone1TextEdit.Name = "ReferrerPhone1TextEdit"
        Me.ReferrerPhone1TextEdit.Size = New System.Drawing.Size(154, 20)
        Me.ReferrerPhone1TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPhone1TextEdit.TabIndex = 13
        '
        'ReferrerPhone2TextEdit
        '
        Me.ReferrerPhone2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerPhone2", True))
        Me.ReferrerPhone2TextEdit.Location = New System.Drawing.Point(345, 60)
        Me.ReferrerPhone2TextEdit.Name = "ReferrerPhone2TextEdit"
        Me.ReferrerPhone2TextEdit.Size = New System.Drawing.Size(158, 20)
        Me.ReferrerPhone2TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPhone2TextEdit.TabIndex = 14
        '
        'ReferrerFaxTextEdit
        '
        Me.ReferrerFaxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFax", True))
        Me.ReferrerFaxTextEdit.Location = New System.Drawing.Point(530, 60)
        Me.ReferrerFaxTextEdit.Name = "ReferrerFaxTextEdit"
        Me.ReferrerFaxTextEdit.Size = New System.Drawing.Size(175, 20)
        Me.ReferrerFaxTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFaxTextEdit.TabIndex = 15
        '
        'ReferrerAddressLine1TextEdit
        '
        Me.ReferrerAddressLine1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerAddressLine1", True))
        Me.ReferrerAddressLine1TextEdit.Location = New System.Drawing.Point(146, 84)
        Me.ReferrerAddressLine1TextEdit.Name = "ReferrerAddressLine1TextEdit"
        Me.ReferrerAddressLine1TextEdit.Size = New System.Drawing.Size(559, 20)
        Me.ReferrerAddressLine1TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerAddressLine1TextEdit.TabIndex = 16
        '
        'ReferrerAddressLine2TextEdit
        '
        Me.ReferrerAddressLine2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerAddressLine2", True))
        Me.ReferrerAddressLine2TextEdit.Location = New System.Drawing.Point(146, 108)
        Me.ReferrerAddressLine2TextEdit.Name = "ReferrerAddressLine2TextEdit"
        Me.ReferrerAddressLine2TextEdit.Size = New System.Drawing.Size(559, 20)
        Me.ReferrerAddressLine2TextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerAddressLine2TextEdit.TabIndex = 17
        '
        'ReferrerPostcodeGUIDLookUpEdit
        '
        Me.ReferrerPostcodeGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "Postcode!Key", True))
        Me.ReferrerPostcodeGUIDLookUpEdit.Location = New System.Drawing.Point(146, 132)
        Me.ReferrerPostcodeGUIDLookUpEdit.Name = "ReferrerPostcodeGUIDLookUpEdit"
        Me.ReferrerPostcodeGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerPostcodeGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Name9", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 100, "Name7"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode", 40, "Name8")})
        Me.ReferrerPostcodeGUIDLookUpEdit.Properties.NullText = "<Not Selected>"
        Me.ReferrerPostcodeGUIDLookUpEdit.Properties.ShowFooter = False
        Me.ReferrerPostcodeGUIDLookUpEdit.Properties.ShowHeader = False
        Me.ReferrerPostcodeGUIDLookUpEdit.Size = New System.Drawing.Size(210, 20)
        Me.ReferrerPostcodeGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPostcodeGUIDLookUpEdit.TabIndex = 18
        '
        'ReferrerProviderIDTextEdit
        '
        Me.ReferrerProviderIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerProviderID", True))
        Me.ReferrerProviderIDTextEdit.Location = New System.Drawing.Point(146, 156)
        Me.ReferrerProviderIDTextEdit.Name = "ReferrerProviderIDTextEdit"
        Me.ReferrerProviderIDTextEdit.Size = New System.Drawing.Size(210, 20)
        Me.ReferrerProviderIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerProviderIDTextEdit.TabIndex = 19
        '
        'ReferrerSuburbTextEdit
        '
        Me.ReferrerSuburbTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerSuburb", True))
        Me.ReferrerSuburbTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerSuburbTextEdit.Name = "ReferrerSuburbTextEdit"
        Me.ReferrerSuburbTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerSuburbTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerSuburbTextEdit.TabIndex = 20
        '
        'ReferrerPostcodeTextEdit
        '
        Me.ReferrerPostcodeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerPostcode", True))
        Me.ReferrerPostcodeTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerPostcodeTextEdit.Name = "ReferrerPostcodeTextEdit"
        Me.ReferrerPostcodeTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerPostcodeTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerPostcodeTextEdit.TabIndex = 21
        '
        'ReferrerStateRegionTextEdit
        '
        Me.ReferrerStateRegionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerStateRegion", True))
        Me.ReferrerStateRegionTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerStateRegionTextEdit.Name = "ReferrerStateRegionTextEdit"
        Me.ReferrerStateRegionTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerStateRegionTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerStateRegionTextEdit.TabIndex = 23
        '
        'ReferrerEmailTextEdit
        '
        Me.ReferrerEmailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerEmail", True))
        Me.ReferrerEmailTextEdit.Location = New System.Drawing.Point(494, 132)
        Me.ReferrerEmailTextEdit.Name = "ReferrerEmailTextEdit"
        Me.ReferrerEmailTextEdit.Size = New System.Drawing.Size(211, 20)
        Me.ReferrerEmailTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerEmailTextEdit.TabIndex = 24
        '
        'ReferrerFullNameAndTitleTextEdit
        '
        Me.ReferrerFullNameAndTitleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerFullNameAndTitle", True))
        Me.ReferrerFullNameAndTitleTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ReferrerFullNameAndTitleTextEdit.Name = "ReferrerFullNameAndTitleTextEdit"
        Me.ReferrerFullNameAndTitleTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ReferrerFullNameAndTitleTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerFullNameAndTitleTextEdit.TabIndex = 25
        '
        'ReferralSourceGUIDLookUpEdit
        '
        Me.ReferralSourceGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferralSourceGUID", True))
        Me.ReferralSourceGUIDLookUpEdit.Location = New System.Drawing.Point(494, 156)
        Me.ReferralSourceGUIDLookUpEdit.Name = "ReferralSourceGUIDLookUpEdit"
        Me.ReferralSourceGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralSourceGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSourceGUID", "Name10", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralSource", "Name11")})
        Me.ReferralSourceGUIDLookUpEdit.Properties.NullText = "<Not Selected>"
        Me.ReferralSourceGUIDLookUpEdit.Properties.ShowFooter = False
        Me.ReferralSourceGUIDLookUpEdit.Properties.ShowHeader = False
        Me.ReferralSourceGUIDLookUpEdit.Size = New System.Drawing.Size(211, 20)
        Me.ReferralSourceGUIDLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.ReferralSourceGUIDLookUpEdit.TabIndex = 26
        '
        'ArgusEmailAddressTextEdit
        '
        Me.ArgusEmailAddressTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ArgusEmailAddress", True))
        Me.ArgusEmailAddressTextEdit.Location = New System.Drawing.Point(146, 204)
        Me.ArgusEmailAddressTextEdit.Name = "ArgusEmailAddressTextEdit"
        Me.ArgusEmailAddressTextEdit.Size = New System.Drawing.Size(210, 20)
        Me.ArgusEmailAddressTextEdit.StyleController = Me.DataLayoutControl1
        Me.ArgusEmailAddressTextEdit.TabIndex = 27
        '
        'ReferralNetUserIDTextEdit
        '
        Me.ReferralNetUserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferralNetUserID", True))
        Me.ReferralNetUserIDTextEdit.Location = New System.Drawing.Point(146, 228)
        Me.ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit"
        Me.ReferralNetUserIDTextEdit.Size = New System.Drawing.Size(210, 20)
        Me.ReferralNetUserIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.ReferralNetUserIDTextEdit.TabIndex = 29
        '
        'VelviTiaUserIDTextEdit
        '
        Me.VelviTiaUserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "VelviTiaUserID", True))
        Me.VelviTiaUserIDTextEdit.Location = New System.Drawing.Point(146, 252)
        Me.VelviTiaUserIDTextEdit.Name = "VelviTiaUserIDTextEdit"
        Me.VelviTiaUserIDTextEdit.Size = New System.Drawing.Size(210, 20)
        Me.VelviTiaUserIDTextEdit.StyleController = Me.DataLayoutControl1
        Me.VelviTiaUserIDTextEdit.TabIndex = 30
        '
        'ReferrerSecureMessagingProviderLookupEdit
        '
        Me.ReferrerSecureMessagingProviderLookupEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferrersBindingSource, "ReferrerSecureMessagingProvider", True))
        Me.ReferrerSecureMessagingProviderLookupEdit.Location = New System.Drawing.Point(146, 180)
        Me.ReferrerSecureMessagingProviderLookupEdit.Name = "ReferrerSecureMessagingProviderLookupEdit"
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name12", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SecureMessagingProvider", "Name13"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SecureMessagingProviderName", 100, "Name3")})
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.NullText = "<Not Selected>"
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.PopupSizeable = False
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.ShowFooter = False
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.ShowHeader = False
        Me.ReferrerSecureMessagingProviderLookupEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ReferrerSecureMessagingProviderLookupEdit.Size = New System.Drawing.Size(210, 20)
        Me.ReferrerSecureMessagingProviderLookupEdit.StyleController = Me.DataLayoutControl1
        Me.ReferrerSecureMessagingProviderLookupEdit.TabIndex = 28
        Me.ReferrerSecureMessagingProviderLookupEdit.TabStop = False
        '
        'ItemForReferrerGUID
        '
        Me.ItemForReferrerGUID.Control = Me.ReferrerGUIDTextEdit
        Me.ItemForReferrerGUID.CustomizationFormText = "Referrer GUID"
        Me.ItemForReferrerGUID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerGUID.Name = "ItemForReferrerGUID"
        Me.ItemForReferrerGUID.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerGUID.Text = "Referrer GUID"
        Me.ItemForReferrerGUID.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerTitleDescription
        '
        Me.ItemForReferrerTitleDescription.Control = Me.ReferrerTitleDescriptionTextEdit
        Me.ItemForReferrerTitleDescription.CustomizationFormText = "Title"
        Me.ItemForReferrerTitleDescription.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerTitleDescription.Name = "ItemForReferrerTitleDescription"
        Me.ItemForReferrerTitleDescription.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerTitleDescription.Text = "Title"
        Me.ItemForReferrerTitleDescription.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerCreated
        '
        Me.ItemForReferrerCreated.Control = Me.ReferrerCreatedDateEdit
        Me.ItemForReferrerCreated.CustomizationFormText = "Referrer Created"
        Me.ItemForReferrerCreated.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerCreated.Name = "ItemForReferrerCreated"
        Me.ItemForReferrerCreated.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerCreated.Text = "Referrer Created"
        Me.ItemForReferrerCreated.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerFullName
        '
        Me.ItemForReferrerFullName.Control = Me.ReferrerFullNameTextEdit
        Me.ItemForReferrerFullName.CustomizationFormText = "Referrer Full Name"
        Me.ItemForReferrerFullName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerFullName.Name = "ItemForReferrerFullName"
        Me.ItemForReferrerFullName.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerFullName.Text = "Referrer Full Name"
        Me.ItemForReferrerFullName.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerLastFirstName
        '
        Me.ItemForReferrerLastFirstName.Control = Me.ReferrerLastFirstNameTextEdit
        Me.ItemForReferrerLastFirstName.CustomizationFormText = "Referrer Last First Name"
        Me.ItemForReferrerLastFirstName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerLastFirstName.Name = "ItemForReferrerLastFirstName"
        Me.ItemForReferrerLastFirstName.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerLastFirstName.Text = "Referrer Last First Name"
        Me.ItemForReferrerLastFirstName.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerSuburb
        '
        Me.ItemForReferrerSuburb.Control = Me.ReferrerSuburbTextEdit
        Me.ItemForReferrerSuburb.CustomizationFormText = "Suburb"
        Me.ItemForReferrerSuburb.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerSuburb.Name = "ItemForReferrerSuburb"
        Me.ItemForReferrerSuburb.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerSuburb.Text = "Suburb"
        Me.ItemForReferrerSuburb.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerPostcode
        '
        Me.ItemForReferrerPostcode.Control = Me.ReferrerPostcodeTextEdit
        Me.ItemForReferrerPostcode.CustomizationFormText = "Postcode"
        Me.ItemForReferrerPostcode.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerPostcode.Name = "ItemForReferrerPostcode"
        Me.ItemForReferrerPostcode.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerPostcode.Text = "Postcode"
        Me.ItemForReferrerPostcode.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerStateRegion
        '
        Me.ItemForReferrerStateRegion.Control = Me.ReferrerStateRegionTextEdit
        Me.ItemForReferrerStateRegion.CustomizationFormText = "State Region"
        Me.ItemForReferrerStateRegion.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerStateRegion.Name = "ItemForReferrerStateRegion"
        Me.ItemForReferrerStateRegion.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerStateRegion.Text = "State Region"
        Me.ItemForReferrerStateRegion.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForReferrerFullNameAndTitle
        '
        Me.ItemForReferrerFullNameAndTitle.Control = Me.ReferrerFullNameAndTitleTextEdit
        Me.ItemForReferrerFullNameAndTitle.CustomizationFormText = "Referrer Full Name And Title"
        Me.ItemForReferrerFullNameAndTitle.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerFullNameAndTitle.Name = "ItemForReferrerFullNameAndTitle"
        Me.ItemForReferrerFullNameAndTitle.Size = New System.Drawing.Size(0, 0)
        Me.ItemForReferrerFullNameAndTitle.Text = "Referrer Full Name And Title"
        Me.ItemForReferrerFullNameAndTitle.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(717, 305)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferrerTitleGUID, Me.ItemForReferrerOrganisation, Me.ItemForReferrerPhone1, Me.ItemForReferrerAddressLine1, Me.ItemForReferrerAddressLine2, Me.ItemForReferrerPostcodeGUID, Me.ItemForReferrerProviderID, Me.ItemForArgusEmailAddress, Me.ItemForReferrerSecureMessagingProvider, Me.ItemForReferrerFirstName, Me.ItemForReferrerLastName, Me.ItemForReferrerPhone2, Me.ItemForReferrerFax, Me.ItemForReferrerEmail, Me.ItemForReferralSourceGUID, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(697, 216)
        '
        'ItemForReferrerTitleGUID
        '
        Me.ItemForReferrerTitleGUID.Control = Me.ReferrerTitleGUIDLookUpEdit
        Me.ItemForReferrerTitleGUID.CustomizationFormText = "Title"
        Me.ItemForReferrerTitleGUID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferrerTitleGUID.Name = "ItemForReferrerTitleGUID"
        Me.ItemForReferrerTitleGUID.Size = New System.Drawing.Size(241, 24)
        Me.ItemForReferrerTitleGUID.Text = "Title"
        Me.ItemForReferrerTitleGUID.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerOrganisation
        '
        Me.ItemForReferrerOrganisation.Control = Me.ReferrerOrganisationTextEdit
        Me.ItemForReferrerOrganisation.CustomizationFormText = "Organisation"
        Me.ItemForReferrerOrganisation.Location = New System.Drawing.Point(0, 24)
        Me.ItemForReferrerOrganisation.Name = "ItemForReferrerOrganisation"
        Me.ItemForReferrerOrganisation.Size = New System.Drawing.Size(697, 24)
        Me.ItemForReferrerOrganisation.Text = "Organisation"
        Me.ItemForReferrerOrganisation.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerPhone1
        '
        Me.ItemForReferrerPhone1.Control = Me.ReferrerPhone1TextEdit
        Me.ItemForReferrerPhone1.CustomizationFormText = "Phone1"
        Me.ItemForReferrerPhone1.Location = New System.Drawing.Point(0, 48)
        Me.ItemForReferrerPhone1.Name = "ItemForReferrerPhone1"
        Me.ItemForReferrerPhone1.Size = New System.Drawing.Size(292, 24)
        Me.ItemForReferrerPhone1.Text = "Phone1"
        Me.ItemForReferrerPhone1.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerAddressLine1
        '
        Me.ItemForReferrerAddressLine1.Control = Me.ReferrerAddressLine1TextEdit
        Me.ItemForReferrerAddressLine1.CustomizationFormText = "Address Line1"
        Me.ItemForReferrerAddressLine1.Location = New System.Drawing.Point(0, 72)
        Me.ItemForReferrerAddressLine1.Name = "ItemForReferrerAddressLine1"
        Me.ItemForReferrerAddressLine1.Size = New System.Drawing.Size(697, 24)
        Me.ItemForReferrerAddressLine1.Text = "Address Line1"
        Me.ItemForReferrerAddressLine1.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerAddressLine2
        '
        Me.ItemForReferrerAddressLine2.Control = Me.ReferrerAddressLine2TextEdit
        Me.ItemForReferrerAddressLine2.CustomizationFormText = "Address Line2"
        Me.ItemForReferrerAddressLine2.Location = New System.Drawing.Point(0, 96)
        Me.ItemForReferrerAddressLine2.Name = "ItemForReferrerAddressLine2"
        Me.ItemForReferrerAddressLine2.Size = New System.Drawing.Size(697, 24)
        Me.ItemForReferrerAddressLine2.Text = "Address Line2"
        Me.ItemForReferrerAddressLine2.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerPostcodeGUID
        '
        Me.ItemForReferrerPostcodeGUID.Control = Me.ReferrerPostcodeGUIDLookUpEdit
        Me.ItemForReferrerPostcodeGUID.CustomizationFormText = "Postcode"
        Me.ItemForReferrerPostcodeGUID.Location = New System.Drawing.Point(0, 120)
        Me.ItemForReferrerPostcodeGUID.Name = "ItemForReferrerPostcodeGUID"
        Me.ItemForReferrerPostcodeGUID.Size = New System.Drawing.Size(348, 24)
        Me.ItemForReferrerPostcodeGUID.Text = "Suburb/Postcode"
        Me.ItemForReferrerPostcodeGUID.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerProviderID
        '
        Me.ItemForReferrerProviderID.Control = Me.ReferrerProviderIDTextEdit
        Me.ItemForReferrerProviderID.CustomizationFormText = "Provider ID"
        Me.ItemForReferrerProviderID.Location = New System.Drawing.Point(0, 144)
        Me.ItemForReferrerProviderID.Name = "ItemForReferrerProviderID"
        Me.ItemForReferrerProviderID.Size = New System.Drawing.Size(348, 24)
        Me.ItemForReferrerProviderID.Text = "Provider ID"
        Me.ItemForReferrerProviderID.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForArgusEmailAddress
        '
        Me.ItemForArgusEmailAddress.Control = Me.ArgusEmailAddressTextEdit
        Me.ItemForArgusEmailAddress.CustomizationFormText = "Argus Email Address"
        Me.ItemForArgusEmailAddress.Location = New System.Drawing.Point(0, 192)
        Me.ItemForArgusEmailAddress.Name = "ItemForArgusEmailAddress"
        Me.ItemForArgusEmailAddress.Size = New System.Drawing.Size(348, 24)
        Me.ItemForArgusEmailAddress.Text = "Argus ID"
        Me.ItemForArgusEmailAddress.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerSecureMessagingProvider
        '
        Me.ItemForReferrerSecureMessagingProvider.Control = Me.ReferrerSecureMessagingProviderLookupEdit
        Me.ItemForReferrerSecureMessagingProvider.CustomizationFormText = "Secure Messaging Provider"
        Me.ItemForReferrerSecureMessagingProvider.Location = New System.Drawing.Point(0, 168)
        Me.ItemForReferrerSecureMessagingProvider.Name = "ItemForReferrerSecureMessagingProvider"
        Me.ItemForReferrerSecureMessagingProvider.Size = New System.Drawing.Size(348, 24)
        Me.ItemForReferrerSecureMessagingProvider.Text = "Secure Messaging Provider"
        Me.ItemForReferrerSecureMessagingProvider.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferrerFirstName
        '
        Me.ItemForReferrerFirstName.Control = Me.ReferrerFirstNameTextEdit
        Me.ItemForReferrerFirstName.CustomizationFormText = "First Name"
        Me.ItemForReferrerFirstName.Location = New System.Drawing.Point(241, 0)
        Me.ItemForReferrerFirstName.Name = "ItemForReferrerFirstName"
        Me.ItemForReferrerFirstName.Size = New System.Drawing.Size(206, 24)
        Me.ItemForReferrerFirstName.Text = "First Name"
        Me.ItemForReferrerFirstName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForReferrerFirstName.TextSize = New System.Drawing.Size(51, 13)
        Me.ItemForReferrerFirstName.TextToControlDistance = 5
        '
        'ItemForReferrerLastName
        '
        Me.ItemForReferrerLastName.Control = Me.ReferrerLastNameTextEdit
        Me.ItemForReferrerLastName.CustomizationFormText = "Last Name"
        Me.ItemForReferrerLastName.Location = New System.Drawing.Point(447, 0)
        Me.ItemForReferrerLastName.Name = "ItemForReferrerLastName"
        Me.ItemForReferrerLastName.Size = New System.Drawing.Size(250, 24)
        Me.ItemForReferrerLastName.Text = "Last Name"
        Me.ItemForReferrerLastName.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForReferrerLastName.TextSize = New System.Drawing.Size(50, 13)
        Me.ItemForReferrerLastName.TextToControlDistance = 5
        '
        'ItemForReferrerPhone2
        '
        Me.ItemForReferrerPhone2.Control = Me.ReferrerPhone2TextEdit
        Me.ItemForReferrerPhone2.CustomizationFormText = "Phone2"
        Me.ItemForReferrerPhone2.Location = New System.Drawing.Point(292, 48)
        Me.ItemForReferrerPhone2.Name = "ItemForReferrerPhone2"
        Me.ItemForReferrerPhone2.Size = New System.Drawing.Size(203, 24)
        Me.ItemForReferrerPhone2.Text = "Phone2"
        Me.ItemForReferrerPhone2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForReferrerPhone2.TextSize = New System.Drawing.Size(36, 13)
        Me.ItemForReferrerPhone2.TextToControlDistance = 5
        '
        'ItemForReferrerFax
        '
        Me.ItemForReferrerFax.Control = Me.ReferrerFaxTextEdit
        Me.ItemForReferrerFax.CustomizationFormText = "Fax"
        Me.ItemForReferrerFax.Location = New System.Drawing.Point(495, 48)
        Me.ItemForReferrerFax.Name = "ItemForReferrerFax"
        Me.ItemForReferrerFax.Size = New System.Drawing.Size(202, 24)
        Me.ItemForReferrerFax.Text = "Fax"
        Me.ItemForReferrerFax.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForReferrerFax.TextSize = New System.Drawing.Size(18, 13)
        Me.ItemForReferrerFax.TextToControlDistance = 5
        '
        'ItemForReferrerEmail
        '
        Me.ItemForReferrerEmail.Control = Me.ReferrerEmailTextEdit
        Me.ItemForReferrerEmail.CustomizationFormText = "Email Address"
        Me.ItemForReferrerEmail.Location = New System.Drawing.Point(348, 120)
        Me.ItemForReferrerEmail.Name = "ItemForReferrerEmail"
        Me.ItemForReferrerEmail.Size = New System.Drawing.Size(349, 24)
        Me.ItemForReferrerEmail.Text = "Email Address"
        Me.ItemForReferrerEmail.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForReferralSourceGUID
        '
        Me.ItemForReferralSourceGUID.Control = Me.ReferralSourceGUIDLookUpEdit
        Me.ItemForReferralSourceGUID.CustomizationFormText = "Referral Source"
        Me.ItemForReferralSourceGUID.Location = New System.Drawing.Point(348, 144)
        Me.ItemForReferralSourceGUID.Name = "ItemForReferralSourceGUID"
        Me.ItemForReferralSourceGUID.Size = New System.Drawing.Size(349, 24)
        Me.ItemForReferralSourceGUID.Text = "Referral Source"
        Me.ItemForReferralSourceGUID.TextSize = New System.Drawing.Size(129, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(348, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(349, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(348, 192)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(349, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AllowDrawBackground = False
        Me.LayoutControlGroup4.CustomizationFormText = "autoGeneratedGroup1"
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForReferralNetUserID, Me.ItemForVelviTiaUserID, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlGroup4.Name = "autoGeneratedGroup1"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(697, 69)
        '
        'ItemForReferralNetUserID
        '
        Me.ItemForReferralNetUserID.Control = Me.ReferralNetUserIDTextEdit
        Me.ItemForReferralNetUserID.CustomizationFormText = "Referral Net User ID"
        Me.ItemForReferralNetUserID.Location = New System.Drawing.Point(0, 0)
        Me.ItemForReferralNetUserID.Name = "ItemForReferralNetUserID"
        Me.ItemForReferralNetUserID.Size = New System.Drawing.Size(348, 24)
        Me.ItemForReferralNetUserID.Text = "Referral Net User ID"
        Me.ItemForReferralNetUserID.TextSize = New System.Drawing.Size(129, 13)
        '
        'ItemForVelviTiaUserID
        '
        Me.ItemForVelviTiaUserID.Control = Me.VelviTiaUserIDTextEdit
        Me.ItemForVelviTiaUserID.CustomizationFormText = "VelviTia User ID"
        Me.ItemForVelviTiaUserID.Location = New System.Drawing.Point(0, 24)
        Me.ItemForVelviTiaUserID.Name = "ItemForVelviTiaUserID"
        Me.ItemForVelviTiaUserID.Size = New System.Drawing.Size(348, 45)
        Me.ItemForVelviTiaUserID.Text = "VelviTia User ID"
        Me.ItemForVelviTiaUserID.TextSize = New System.Drawing.Size(129, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(348, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(349, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(348, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(349, 45)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'grdAddress
        '
        Me.grdAddress.DataSource = Me.ReferrersBindingSource
        Me.grdAddress.Location = New System.Drawing.Point(12, 12)
        Me.grdAddress.MainView = Me.gvAddress
        Me.grdAddress.Name = "grdAddress"
        Me.grdAddress.Size = New System.Drawing.Size(717, 209)
        Me.grdAddress.TabIndex = 5
        Me.grdAddress.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAddress})
        '
        'gvAddress
        '
        Me.gvAddress.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colReferrerGUID, Me.colReferrerTitleGUID, Me.colReferrerTitleDescription, Me.colReferrerFirstName, Me.colReferrerLastName, Me.colReferrerOrganisation, Me.colReferrerCreated, Me.colReferrerFullName, Me.colReferrerLastFirstName, Me.colReferrerPhone1, Me.colReferrerPhone2, Me.colReferrerFax, Me.colReferrerAddressLine1, Me.colReferrerAddressLine2, Me.colReferrerPostcodeGUID, Me.colReferrerProviderID, Me.colReferrerSuburb, Me.colReferrerPostcode, Me.colReferrerStateID, Me.colReferrerStateRegion, Me.colReferrerEmail, Me.colReferrerFullNameAndTitle, Me.colReferralSourceGUID, Me.colArgusEmailAddress, Me.colReferrerSecureMessagingProvider, Me.colReferralNetUserID, Me.colVelviTiaUserID})
        Me.gvAddress.GridControl = Me.grdAddress
        Me.gvAddress.Name = "gvAddress"
        Me.gvAddress.OptionsBehavior.Editable = False
        Me.gvAddress.OptionsCustomization.AllowFilter = False
        Me.gvAddress.OptionsView.ShowAutoFilterRow = True
        Me.gvAddress.OptionsView.ShowGroupPanel = False
        '
        'colReferrerGUID
        '
        Me.colReferrerGUID.FieldName = "ReferrerGUID"
        Me.colReferrerGUID.Name = "colReferrerGUID"
        '
        'colReferrerTitleGUID
        '
        Me.colReferrerTitleGUID.FieldName = "ReferrerTitleGUID"
        Me.colReferrerTitleGUID.Name = "colReferrerTitleGUID"
        '
        'colReferrerTitleDescription
        '
        Me.colReferrerTitleDescription.Caption = "Title"
        Me.colReferrerTitleDescription.FieldName = "ReferrerTitleDescription"
        Me.colReferrerTitleDescription.Name = "colReferrerTitleDescription"
        Me.colReferrerTitleDescription.Visible = True
        Me.colReferrerTitleDescription.VisibleIndex = 0
        '
        'colReferrerFirstName
        '
        Me.colReferrerFirstName.Caption = "First"
        Me.colReferrerFirstName.FieldName = "ReferrerFirstName"
        Me.colReferrerFirstName.Name = "colReferrerFirstName"
        Me.colReferrerFirstName.Visible = True
        Me.colReferrerFirstName.VisibleIndex = 1
        '
        'colReferrerLastName
        '
        Me.colReferrerLastName.Caption = "Last"
        Me.colReferrerLastName.FieldName = "ReferrerLastName"
        Me.colReferrerLastName.Name = "colReferrerLastName"
        Me.colReferrerLastName.Visible = True
        Me.colReferrerLastName.VisibleIndex = 2
        '
        'colReferrerOrganisation
        '
        Me.colReferrerOrganisation.Caption = "Organisation"
        Me.colReferrerOrganisation.FieldName = "ReferrerOrganisation"
        Me.colReferrerOrganisation.Name = "colReferrerOrganisation"
        Me.colReferrerOrganisation.Visible = True
        Me.colReferrerOrganisation.VisibleIndex = 3
        '
        'colReferrerCreated
        '
        Me.colReferrerCreated.FieldName = "ReferrerCreated"
        Me.colReferrerCreated.Name = "colReferrerCreated"
        '
        'colReferrerFullName
        '
        Me.colReferrerFullName.FieldName = "ReferrerFullName"
        Me.colReferrerFullName.Name = "colReferrerFullName"
        '
        'colReferrerLastFirstName
        '
        Me.colReferrerLastFirstName.FieldName = "ReferrerLastFirstName"
        Me.colReferrerLastFirstName.Name = "colReferrerLastFirstName"
        '
        'colReferrerPhone1
        '
        Me.colReferrerPhone1.FieldName = "ReferrerPhone1"
        Me.colReferrerPhone1.Name = "colReferrerPhone1"
        '
        'colReferrerPhone2
        '
        Me.colReferrerPhone2.FieldName = "ReferrerPhone2"
        Me.colReferrerPhone2.Name = "colReferrerPhone2"
        '
        'colReferrerFax
        '
        Me.colReferrerFax.FieldName = "ReferrerFax"
        Me.colReferrerFax.Name = "colReferrerFax"
        '
        'colReferrerAddressLine1
        '
        Me.colReferrerAddressLine1.FieldName = "ReferrerAddressLine1"
        Me.colReferrerAddressLine1.Name = "colReferrerAddressLine1"
        '
        'colReferrerAddressLine2
        '
        Me.colReferrerAddressLine2.FieldName = "ReferrerAddressLine2"
        Me.colReferrerAddressLine2.Name = "colReferrerAddressLine2"
        '
        'colReferrerPostcodeGUID
        '
        Me.colReferrerPostcodeGUID.FieldName = "ReferrerPostcodeGUID"
        Me.colReferrerPostcodeGUID.Name = "colReferrerPostcodeGUID"
        '
        'colReferrerProviderID
        '
        Me.colReferrerProviderID.Caption = "Provider ID"
        Me.colReferrerProviderID.FieldName = "ReferrerProviderID"
        Me.colReferrerProviderID.Name = "colReferrerProviderID"
        Me.colReferrerProviderID.Visible = True
        Me.colReferrerProviderID.VisibleIndex = 4
        '
        'colReferrerSuburb
        '
        Me.colReferrerSuburb.FieldName = "ReferrerSuburb"
        Me.colReferrerSuburb.Name = "colReferrerSuburb"
        '
        'colReferrerPostcode
        '
        Me.colReferrerPostcode.FieldName = "ReferrerPostcode"
        Me.colReferrerPostcode.Name = "colReferrerPostcode"
        '
        'colReferrerStateID
        '
        Me.colReferrerStateID.FieldName = "ReferrerStateID"
        Me.colReferrerStateID.Name = "colReferrerStateID"
        '
        'colReferrerStateRegion
        '
        Me.colReferrerStateRegion.FieldName = "ReferrerStateRegion"
        Me.colReferrerStateRegion.Name = "colReferrerStateRegion"
        '
        'colReferrerEmail
        '
        Me.colReferrerEmail.FieldName = "ReferrerEmail"
        Me.colReferrerEmail.Name = "colReferrerEmail"
        '
        'colReferrerFullNameAndTitle
        '
        Me.colReferrerFullNameAndTitle.FieldName = "ReferrerFullNameAndTitle"
        Me.colReferrerFullNameAndTitle.Name = "colReferrerFullNameAndTitle"
        '
        'colReferralSourceGUID
        '
        Me.colReferralSourceGUID.FieldName = "ReferralSourceGUID"
        Me.colReferralSourceGUID.Name = "colReferralSourceGUID"
        '
        'colArgusEmailAddress
        '
        Me.colArgusEmailAddress.FieldName = "ArgusEmailAddress"
        Me.colArgusEmailAddress.Name = "colArgusEmailAddress"
        '
        'colReferrerSecureMessagingProvider
        '
        Me.colReferrerSecureMessagingProvider.FieldName = "ReferrerSecureMessagingProvider"
        Me.colReferrerSecureMessagingProvider.Name = "colReferrerSecureMessagingProvider"
        '
        'colReferralNetUserID
        '
        Me.colReferralNetUserID.FieldName = "ReferralNetUserID"
        Me.colReferralNetUserID.Name = "colReferralNetUserID"
        '
        'colVelviTiaUserID
        '
        Me.colVelviTiaUserID.FieldName = "VelviTiaUserID"
        Me.colVelviTiaUserID.Name = "colVelviTiaUserID"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(741, 565)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdAddress
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(721, 213)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.DataLayoutControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(721, 309)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.DataNavigator1
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 522)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(721, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barbtnitmNew, Me.barbtnitmDelete, Me.barbtnitmSend, Me.barbtnitmCancel, Me.barbtnitmSave, Me.baritmReferrerInfo})
        Me.BarManager1.MaxItemId = 7
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmNew), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmSave), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmSend, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmCancel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.baritmReferrerInfo)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Address Book"
        '
        'barbtnitmNew
        '
        Me.barbtnitmNew.Caption = "New..."
        Me.barbtnitmNew.Id = 1
        Me.barbtnitmNew.ImageOptions.LargeImage = My.Resources.Resources.administrator_add_32
        Me.barbtnitmNew.MinSize = New System.Drawing.Size(100, 0)
        Me.barbtnitmNew.Name = "barbtnitmNew"
        '
        'barbtnitmDelete
        '
        Me.barbtnitmDelete.Caption = "Delete..."
        Me.barbtnitmDelete.Id = 2
        Me.barbtnitmDelete.ImageOptions.LargeImage = My.Resources.Resources.administrator_delete_32
        Me.barbtnitmDelete.MinSize = New System.Drawing.Size(80, 0)
        Me.barbtnitmDelete.Name = "barbtnitmDelete"
        '
        'barbtnitmSave
        '
        Me.barbtnitmSave.Caption = "Save"
        Me.barbtnitmSave.Enabled = False
        Me.barbtnitmSave.Id = 5
        Me.barbtnitmSave.ImageOptions.DisabledLargeImage = My.Resources.Resources.administrator_save_32_d
        Me.barbtnitmSave.ImageOptions.LargeImage = My.Resources.Resources.administrator_save_32
        Me.barbtnitmSave.MinSize = New System.Drawing.Size(100, 0)
        Me.barbtnitmSave.Name = "barbtnitmSave"
        '
        'barbtnitmSend
        '
        Me.barbtnitmSend.Caption = "Send To Selected"
        Me.barbtnitmSend.Id = 3
        Me.barbtnitmSend.ImageOptions.LargeImage = My.Resources.Resources.administrator_next_32
        Me.barbtnitmSend.MinSize = New System.Drawing.Size(100, 0)
        Me.barbtnitmSend.Name = "barbtnitmSend"
        '
        'barbtnitmCancel
        '
        Me.barbtnitmCancel.Caption = "Cancel"
        Me.barbtnitmCancel.Id = 4
        Me.barbtnitmCancel.ImageOptions.LargeImage = My.Resources.Resources.cancel_24
        Me.barbtnitmCancel.MinSize = New System.Drawing.Size(100, 0)
        Me.barbtnitmCancel.Name = "barbtnitmCancel"
        '
        'baritmReferrerInfo
        '
        Me.baritmReferrerInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.baritmReferrerInfo.Caption = "ReferrerInfo"
        Me.baritmReferrerInfo.Id = 6
        Me.baritmReferrerInfo.Name = "baritmReferrerInfo"
        Me.baritmReferrerInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(741, 62)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 627)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(741, 18)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 62)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 565)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(741, 62)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 565)
        '
        'SelectRecipient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 645)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "SelectRecipient"
        Me.Text = "Select Recipient"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ReferrersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.ReferrerGUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerTitleDescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerOrganisationTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerCreatedDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerCreatedDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFullNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerLastFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPostcodeGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerProviderIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerSuburbTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPostcodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerStateRegionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFullNameAndTitleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralSourceGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerSecureMessagingProviderLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerTitleDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerCreated, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFullName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerLastFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerSuburb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPostcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerStateRegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFullNameAndTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerTitleGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerOrganisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerAddressLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerAddressLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPostcodeGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerProviderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForArgusEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerSecureMessagingProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferrerEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferralSourceGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForReferralNetUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForVelviTiaUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
