Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecureIDSearchForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdResults = New DevExpress.XtraGrid.GridControl()
        Me.gvArgus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colservice_foreign_key = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colservice_sitename = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colservice_servicename = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprac_givenname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprac_sn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprac_foreign_key = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colservice_e_capable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPractitioners = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.ddIdentifiers = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.vwIdentifiers = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.vwPractitioners = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvVelviTia = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStaffID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStaffID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgivenName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFamilyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvReferralNet = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.rgrpArgusSearchType = New DevExpress.XtraEditors.RadioGroup()
        Me.rgrpVelviTiaSearch = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSearchText = New DevExpress.XtraEditors.TextEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VelviTiaSearchTypeLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArgusSearchTypeLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HiLookupComponent1 = New HILookupComponent()
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvArgus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPractitioners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddIdentifiers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vwIdentifiers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vwPractitioners, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvVelviTia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvReferralNet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.rgrpArgusSearchType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgrpVelviTiaSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaSearchTypeLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusSearchTypeLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdResults
        '
        Me.grdResults.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdResults.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdResults.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdResults.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdResults.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdResults.Location = New System.Drawing.Point(12, 96)
        Me.grdResults.MainView = Me.gvArgus
        Me.grdResults.Name = "grdResults"
        Me.grdResults.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddPractitioners})
        Me.grdResults.Size = New System.Drawing.Size(982, 312)
        Me.grdResults.TabIndex = 4
        Me.grdResults.UseEmbeddedNavigator = True
        Me.grdResults.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvArgus, Me.gvVelviTia, Me.gvReferralNet})
        '
        'gvArgus
        '
        Me.gvArgus.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colservice_foreign_key, Me.colservice_sitename, Me.colservice_servicename, Me.colprac_givenname, Me.colprac_sn, Me.colprac_foreign_key, Me.colservice_e_capable})
        Me.gvArgus.GridControl = Me.grdResults
        Me.gvArgus.Name = "gvArgus"
        Me.gvArgus.OptionsView.ShowGroupPanel = False
        '
        'colservice_foreign_key
        '
        Me.colservice_foreign_key.Caption = "Service Id"
        Me.colservice_foreign_key.FieldName = "service_foreign_key"
        Me.colservice_foreign_key.Name = "colservice_foreign_key"
        Me.colservice_foreign_key.OptionsColumn.AllowEdit = False
        Me.colservice_foreign_key.Visible = True
        Me.colservice_foreign_key.VisibleIndex = 0
        '
        'colservice_sitename
        '
        Me.colservice_sitename.Caption = "Site name"
        Me.colservice_sitename.FieldName = "service_sitename"
        Me.colservice_sitename.Name = "colservice_sitename"
        Me.colservice_sitename.OptionsColumn.AllowEdit = False
        Me.colservice_sitename.Visible = True
        Me.colservice_sitename.VisibleIndex = 1
        '
        'colservice_servicename
        '
        Me.colservice_servicename.Caption = "Service name"
        Me.colservice_servicename.FieldName = "service_servicename"
        Me.colservice_servicename.Name = "colservice_servicename"
        Me.colservice_servicename.OptionsColumn.AllowEdit = False
        Me.colservice_servicename.Visible = True
        Me.colservice_servicename.VisibleIndex = 2
        '
        'colprac_givenname
        '
        Me.colprac_givenname.Caption = "Given name"
        Me.colprac_givenname.FieldName = "prac_givenname"
        Me.colprac_givenname.Name = "colprac_givenname"
        Me.colprac_givenname.OptionsColumn.AllowEdit = False
        Me.colprac_givenname.Visible = True
        Me.colprac_givenname.VisibleIndex = 4
        '
        'colprac_sn
        '
        Me.colprac_sn.Caption = "Surname"
        Me.colprac_sn.FieldName = "prac_sn"
        Me.colprac_sn.Name = "colprac_sn"
        Me.colprac_sn.OptionsColumn.AllowEdit = False
        Me.colprac_sn.Visible = True
        Me.colprac_sn.VisibleIndex = 5
        '
        'colprac_foreign_key
        '
        Me.colprac_foreign_key.Caption = "Argus Practitioner Id"
        Me.colprac_foreign_key.FieldName = "prac_foreign_key"
        Me.colprac_foreign_key.Name = "colprac_foreign_key"
        Me.colprac_foreign_key.OptionsColumn.AllowEdit = False
        Me.colprac_foreign_key.Visible = True
        Me.colprac_foreign_key.VisibleIndex = 3
        '
        'colservice_e_capable
        '
        Me.colservice_e_capable.Caption = "Argus Service Capable"
        Me.colservice_e_capable.FieldName = "service_e_capable"
        Me.colservice_e_capable.Name = "colservice_e_capable"
        Me.colservice_e_capable.OptionsColumn.AllowEdit = False
        Me.colservice_e_capable.Visible = True
        Me.colservice_e_capable.VisibleIndex = 6
        '
        'ddPractitioners
        '
        Me.ddPractitioners.AutoHeight = False
        Me.ddPractitioners.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitioners.Name = "ddPractitioners"
        Me.ddPractitioners.NullText = ""
        Me.ddPractitioners.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddIdentifiers})
        Me.ddPractitioners.View = Me.vwPractitioners
        '
        'ddIdentifiers
        '
        Me.ddIdentifiers.AutoHeight = False
        Me.ddIdentifiers.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddIdentifiers.Name = "ddIdentifiers"
        Me.ddIdentifiers.View = Me.vwIdentifiers
        '
        'vwIdentifiers
        '
        Me.vwIdentifiers.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn18, Me.GridColumn19})
        Me.vwIdentifiers.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.vwIdentifiers.Name = "vwIdentifiers"
        Me.vwIdentifiers.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.vwIdentifiers.OptionsView.ShowGroupPanel = False
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Type"
        Me.GridColumn18.FieldName = "prac_Identifier_Type"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 0
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Value"
        Me.GridColumn19.FieldName = "prac_Identifier_Value"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        '
        'vwPractitioners
        '
        Me.vwPractitioners.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.vwPractitioners.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.vwPractitioners.Name = "vwPractitioners"
        Me.vwPractitioners.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.vwPractitioners.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Key"
        Me.GridColumn14.FieldName = "Prac_foreign_key"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Given Name"
        Me.GridColumn15.FieldName = "Prac_givenname"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Surname"
        Me.GridColumn16.FieldName = "Prac_sn"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Identifiers"
        Me.GridColumn17.ColumnEdit = Me.ddIdentifiers
        Me.GridColumn17.FieldName = "Practitioneridentifiers"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 3
        '
        'gvVelviTia
        '
        Me.gvVelviTia.CardCaptionFormat = "Practitioner Result {0}"
        Me.gvVelviTia.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFullName, Me.colAddress, Me.colStaffID1, Me.colStaffID2, Me.colgivenName, Me.colFamilyName, Me.colAddress1})
        Me.gvVelviTia.FocusedCardTopFieldIndex = 0
        Me.gvVelviTia.GridControl = Me.grdResults
        Me.gvVelviTia.Name = "gvVelviTia"
        Me.gvVelviTia.OptionsBehavior.AllowExpandCollapse = False
        Me.gvVelviTia.OptionsBehavior.Editable = False
        Me.gvVelviTia.OptionsBehavior.ReadOnly = True
        Me.gvVelviTia.OptionsView.ShowCardExpandButton = False
        Me.gvVelviTia.OptionsView.ShowQuickCustomizeButton = False
        '
        'colFullName
        '
        Me.colFullName.Caption = "Full Name"
        Me.colFullName.FieldName = "FullName"
        Me.colFullName.Name = "colFullName"
        Me.colFullName.Visible = True
        Me.colFullName.VisibleIndex = 0
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address1"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 1
        '
        'colStaffID1
        '
        Me.colStaffID1.Caption = "StaffID1"
        Me.colStaffID1.FieldName = "StaffID1"
        Me.colStaffID1.Name = "colStaffID1"
        Me.colStaffID1.Visible = True
        Me.colStaffID1.VisibleIndex = 2
        '
        'colStaffID2
        '
        Me.colStaffID2.Caption = "StaffID2"
        Me.colStaffID2.FieldName = "StaffID2"
        Me.colStaffID2.Name = "colStaffID2"
        Me.colStaffID2.Visible = True
        Me.colStaffID2.VisibleIndex = 3
        '
        'colgivenName
        '
        Me.colgivenName.Caption = "Given Name"
        Me.colgivenName.FieldName = "givenName"
        Me.colgivenName.Name = "colgivenName"
        '
        'colFamilyName
        '
        Me.colFamilyName.Caption = "Family Name"
        Me.colFamilyName.FieldName = "familyName"
        Me.colFamilyName.Name = "colFamilyName"
        '
        'colAddress1
        '
        Me.colAddress1.Caption = "Address"
        Me.colAddress1.FieldName = "Address1"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 4
        '
        'gvReferralNet
        '
        Me.gvReferralNet.CardCaptionFormat = "Practitioner Result {0}"
        Me.gvReferralNet.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.gvReferralNet.FocusedCardTopFieldIndex = 0
        Me.gvReferralNet.GridControl = Me.grdResults
        Me.gvReferralNet.MaximumCardColumns = 1
        Me.gvReferralNet.MaximumCardRows = 1
        Me.gvReferralNet.Name = "gvReferralNet"
        Me.gvReferralNet.OptionsBehavior.AutoHorzWidth = True
        Me.gvReferralNet.OptionsView.ShowQuickCustomizeButton = False
        Me.gvReferralNet.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Last Name"
        Me.GridColumn1.FieldName = "lastName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Middle Name"
        Me.GridColumn2.FieldName = "middleName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "First Name"
        Me.GridColumn3.FieldName = "firstName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Status Message"
        Me.GridColumn4.FieldName = "statusMessage"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Telephone Number"
        Me.GridColumn5.FieldName = "telephoneNumber"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Address"
        Me.GridColumn6.FieldName = "address"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Status"
        Me.GridColumn7.FieldName = "status"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.rgrpArgusSearchType)
        Me.LayoutControl1.Controls.Add(Me.rgrpVelviTiaSearch)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.txtSearchText)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.btnSearch)
        Me.LayoutControl1.Controls.Add(Me.grdResults)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1150, 198, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1006, 446)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'rgrpArgusSearchType
        '
        Me.rgrpArgusSearchType.EditValue = 0
        Me.rgrpArgusSearchType.Location = New System.Drawing.Point(106, 67)
        Me.rgrpArgusSearchType.Name = "rgrpArgusSearchType"
        Me.rgrpArgusSearchType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Last Name"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Argus Email"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Provider ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "HPI-I"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "HSD ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "Org Name")})
        Me.rgrpArgusSearchType.Size = New System.Drawing.Size(888, 25)
        Me.rgrpArgusSearchType.StyleController = Me.LayoutControl1
        Me.rgrpArgusSearchType.TabIndex = 10
        '
        'rgrpVelviTiaSearch
        '
        Me.rgrpVelviTiaSearch.EditValue = 0
        Me.rgrpVelviTiaSearch.Location = New System.Drawing.Point(106, 38)
        Me.rgrpVelviTiaSearch.Name = "rgrpVelviTiaSearch"
        Me.rgrpVelviTiaSearch.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Provider ID or VelviTia ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Name")})
        Me.rgrpVelviTiaSearch.Size = New System.Drawing.Size(888, 25)
        Me.rgrpVelviTiaSearch.StyleController = Me.LayoutControl1
        Me.rgrpVelviTiaSearch.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(505, 412)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(489, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        '
        'txtSearchText
        '
        Me.txtSearchText.Location = New System.Drawing.Point(106, 12)
        Me.txtSearchText.Name = "txtSearchText"
        Me.txtSearchText.Size = New System.Drawing.Size(572, 20)
        Me.txtSearchText.StyleController = Me.LayoutControl1
        Me.txtSearchText.TabIndex = 7
        Me.txtSearchText.ToolTip = "Search term can be a First name, Surname, Provider ID or Email address"
        Me.txtSearchText.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.txtSearchText.ToolTipTitle = "Search for Argus User"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(12, 412)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(489, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Add/Update Argus Id"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.Search16
        Me.btnSearch.Location = New System.Drawing.Point(682, 12)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(312, 22)
        Me.btnSearch.StyleController = Me.LayoutControl1
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.VelviTiaSearchTypeLayoutItem, Me.ArgusSearchTypeLayoutItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1006, 446)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdResults
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(986, 316)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnSearch
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(670, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(63, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(316, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnOK
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 400)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtSearchText
        Me.LayoutControlItem4.CustomizationFormText = "Enter Search Term"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(670, 26)
        Me.LayoutControlItem4.Text = "Enter Search Term"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCancel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(493, 400)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(493, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'VelviTiaSearchTypeLayoutItem
        '
        Me.VelviTiaSearchTypeLayoutItem.Control = Me.rgrpVelviTiaSearch
        Me.VelviTiaSearchTypeLayoutItem.CustomizationFormText = "Search by..."
        Me.VelviTiaSearchTypeLayoutItem.Location = New System.Drawing.Point(0, 26)
        Me.VelviTiaSearchTypeLayoutItem.Name = "VelviTiaSearchTypeLayoutItem"
        Me.VelviTiaSearchTypeLayoutItem.Size = New System.Drawing.Size(986, 29)
        Me.VelviTiaSearchTypeLayoutItem.Text = "Search by..."
        Me.VelviTiaSearchTypeLayoutItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'ArgusSearchTypeLayoutItem
        '
        Me.ArgusSearchTypeLayoutItem.Control = Me.rgrpArgusSearchType
        Me.ArgusSearchTypeLayoutItem.Location = New System.Drawing.Point(0, 55)
        Me.ArgusSearchTypeLayoutItem.Name = "ArgusSearchTypeLayoutItem"
        Me.ArgusSearchTypeLayoutItem.Size = New System.Drawing.Size(986, 29)
        Me.ArgusSearchTypeLayoutItem.Text = "Argus Search Type"
        Me.ArgusSearchTypeLayoutItem.TextSize = New System.Drawing.Size(91, 13)
        '
        'HiLookupComponent1
        '
        Me.HiLookupComponent1.DOBControl = Nothing
        Me.HiLookupComponent1.DVANumberControl = Nothing
        Me.HiLookupComponent1.FirstNameControl = Nothing
        Me.HiLookupComponent1.GenderControl = Nothing
        Me.HiLookupComponent1.HealthFundNumberControl = Nothing
        Me.HiLookupComponent1.LastNameControl = Nothing
        Me.HiLookupComponent1.MedicareIRNControl = Nothing
        Me.HiLookupComponent1.MedicareNumberControl = Nothing
        Me.HiLookupComponent1.NDISNumberControl = Nothing
        Me.HiLookupComponent1.PractitionerControl = Nothing
        '
        'SecureIDSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 446)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "SecureIDSearchForm"
        Me.ShowIcon = False
        Me.Text = "Search Form"
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvArgus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitioners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddIdentifiers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vwIdentifiers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vwPractitioners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvVelviTia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReferralNet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.rgrpArgusSearchType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgrpVelviTiaSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaSearchTypeLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusSearchTypeLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtSearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdResults As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gvReferralNet As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents rgrpVelviTiaSearch As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents VelviTiaSearchTypeLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gvVelviTia As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStaffID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStaffID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rgrpArgusSearchType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ArgusSearchTypeLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colgivenName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFamilyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddPractitioners As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents ddIdentifiers As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents vwIdentifiers As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents vwPractitioners As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvArgus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HiLookupComponent1 As HILookupComponent
    Friend WithEvents colservice_foreign_key As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colservice_sitename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colservice_servicename As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprac_givenname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprac_sn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprac_foreign_key As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colservice_e_capable As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
