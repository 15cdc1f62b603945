Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LabelWizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LabelWizard))
        Me.wizardMain = New DevExpress.XtraWizard.WizardControl()
        Me.wpWelcome = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.wpLabelType = New DevExpress.XtraWizard.WizardPage()
        Me.rgpLabelType = New DevExpress.XtraEditors.RadioGroup()
        Me.wpCompletion = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.wpListSelection = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.labelCount = New DevExpress.XtraEditors.LabelControl()
        Me.btnSelectNone = New DevExpress.XtraEditors.SimpleButton()
        Me.gcSelectionList = New DevExpress.XtraGrid.GridControl()
        Me.gvSelectionList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcolTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolAddressLine1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolAddressLine2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolSubUrb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolPostCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.wpLabelContent = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lbDataFields = New DevExpress.XtraEditors.ListBoxControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.wpLabelSetup = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.seVertical = New DevExpress.XtraEditors.SpinEdit()
        Me.seHorizontal = New DevExpress.XtraEditors.SpinEdit()
        Me.seTop = New DevExpress.XtraEditors.SpinEdit()
        Me.seLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.seHeight = New DevExpress.XtraEditors.SpinEdit()
        Me.seWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.seNumberOfColumns = New DevExpress.XtraEditors.SpinEdit()
        Me.seNumberOfRows = New DevExpress.XtraEditors.SpinEdit()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.editorLabelText = New vellaLix.UI.FormatEditControl()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.wizardMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wizardMain.SuspendLayout()
        Me.wpLabelType.SuspendLayout()
        CType(Me.rgpLabelType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wpListSelection.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.gcSelectionList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSelectionList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wpLabelContent.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lbDataFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wpLabelSetup.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.seVertical.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seHorizontal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seNumberOfColumns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seNumberOfRows.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wizardMain
        '
        Me.wizardMain.Controls.Add(Me.wpWelcome)
        Me.wizardMain.Controls.Add(Me.wpLabelType)
        Me.wizardMain.Controls.Add(Me.wpCompletion)
        Me.wizardMain.Controls.Add(Me.wpListSelection)
        Me.wizardMain.Controls.Add(Me.wpLabelContent)
        Me.wizardMain.Controls.Add(Me.wpLabelSetup)
        Me.wizardMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wizardMain.Location = New System.Drawing.Point(0, 0)
        Me.wizardMain.Name = "wizardMain"
        Me.wizardMain.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.wpWelcome, Me.wpLabelType, Me.wpListSelection, Me.wpLabelSetup, Me.wpLabelContent, Me.wpCompletion})
        Me.wizardMain.ShowHeaderImage = True
        Me.wizardMain.Size = New System.Drawing.Size(639, 452)
        Me.wizardMain.Text = "Preparation of Labels to Print"
        Me.wizardMain.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'wpWelcome
        '
        Me.wpWelcome.IntroductionText = "This wizard simplifies the label printing with vellaLix by guiding you through " & _
    "a series of simple steps."
        Me.wpWelcome.Name = "wpWelcome"
        Me.wpWelcome.Size = New System.Drawing.Size(579, 290)
        Me.wpWelcome.Text = "Welcome to the Label Preparation wizard!"
        '
        'wpLabelType
        '
        Me.wpLabelType.Controls.Add(Me.rgpLabelType)
        Me.wpLabelType.Name = "wpLabelType"
        Me.wpLabelType.Size = New System.Drawing.Size(579, 290)
        Me.wpLabelType.Text = "Label Type"
        '
        'rgpLabelType
        '
        Me.rgpLabelType.EditValue = "C"
        Me.rgpLabelType.Location = New System.Drawing.Point(212, 111)
        Me.rgpLabelType.Name = "rgpLabelType"
        Me.rgpLabelType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("C", "Clients"), New DevExpress.XtraEditors.Controls.RadioGroupItem("R", "Referrers")})
        Me.rgpLabelType.Size = New System.Drawing.Size(203, 56)
        Me.rgpLabelType.TabIndex = 0
        '
        'wpCompletion
        '
        Me.wpCompletion.Name = "wpCompletion"
        Me.wpCompletion.Size = New System.Drawing.Size(579, 290)
        Me.wpCompletion.Text = "Label Printing is now ready!"
        '
        'wpListSelection
        '
        Me.wpListSelection.Controls.Add(Me.LayoutControl4)
        Me.wpListSelection.Name = "wpListSelection"
        Me.wpListSelection.Size = New System.Drawing.Size(579, 290)
        Me.wpListSelection.Text = "List Selection"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.labelCount)
        Me.LayoutControl4.Controls.Add(Me.btnSelectNone)
        Me.LayoutControl4.Controls.Add(Me.gcSelectionList)
        Me.LayoutControl4.Controls.Add(Me.btnSelectAll)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup11
        Me.LayoutControl4.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControl4.TabIndex = 17
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'labelCount
        '
        Me.labelCount.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.labelCount.Location = New System.Drawing.Point(440, 2)
        Me.labelCount.Name = "labelCount"
        Me.labelCount.Size = New System.Drawing.Size(137, 13)
        Me.labelCount.StyleController = Me.LayoutControl4
        Me.labelCount.TabIndex = 18
        Me.labelCount.Text = "There are no items selected."
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Location = New System.Drawing.Point(129, 266)
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(104, 22)
        Me.btnSelectNone.StyleController = Me.LayoutControl4
        Me.btnSelectNone.TabIndex = 17
        Me.btnSelectNone.Text = "Select None"
        '
        'gcSelectionList
        '
        Me.gcSelectionList.Location = New System.Drawing.Point(2, 19)
        Me.gcSelectionList.MainView = Me.gvSelectionList
        Me.gcSelectionList.Name = "gcSelectionList"
        Me.gcSelectionList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcSelectionList.Size = New System.Drawing.Size(575, 233)
        Me.gcSelectionList.TabIndex = 16
        Me.gcSelectionList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSelectionList})
        '
        'gvSelectionList
        '
        Me.gvSelectionList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcolTitle, Me.gcolFirstName, Me.gcolLastName, Me.gcolAddressLine1, Me.gcolAddressLine2, Me.gcolSubUrb, Me.gcolState, Me.gcolPostCode})
        Me.gvSelectionList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gvSelectionList.GridControl = Me.gcSelectionList
        Me.gvSelectionList.HorzScrollStep = 1
        Me.gvSelectionList.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvSelectionList.Name = "gvSelectionList"
        Me.gvSelectionList.OptionsBehavior.Editable = False
        Me.gvSelectionList.OptionsCustomization.AllowSort = False
        Me.gvSelectionList.OptionsDetail.EnableDetailToolTip = True
        Me.gvSelectionList.OptionsDetail.ShowDetailTabs = False
        Me.gvSelectionList.OptionsMenu.EnableColumnMenu = False
        Me.gvSelectionList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSelectionList.OptionsView.ColumnAutoWidth = False
        Me.gvSelectionList.OptionsView.ShowDetailButtons = False
        Me.gvSelectionList.OptionsView.ShowGroupPanel = False
        Me.gvSelectionList.OptionsView.ShowIndicator = False
        Me.gvSelectionList.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSelectionList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolFirstName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolLastName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolPostCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolTitle, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolAddressLine1, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolAddressLine2, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolSubUrb, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcolState, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcolTitle
        '
        Me.gcolTitle.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolTitle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolTitle.Caption = "Title"
        Me.gcolTitle.FieldName = "Title"
        Me.gcolTitle.Name = "gcolTitle"
        Me.gcolTitle.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolTitle.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        '
        'gcolFirstName
        '
        Me.gcolFirstName.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolFirstName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolFirstName.Caption = "First Name"
        Me.gcolFirstName.FieldName = "FirstName"
        Me.gcolFirstName.MaxWidth = 120
        Me.gcolFirstName.MinWidth = 120
        Me.gcolFirstName.Name = "gcolFirstName"
        Me.gcolFirstName.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolFirstName.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolFirstName.Visible = True
        Me.gcolFirstName.VisibleIndex = 0
        Me.gcolFirstName.Width = 120
        '
        'gcolLastName
        '
        Me.gcolLastName.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolLastName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolLastName.Caption = "Last Name"
        Me.gcolLastName.FieldName = "LastName"
        Me.gcolLastName.MaxWidth = 120
        Me.gcolLastName.MinWidth = 120
        Me.gcolLastName.Name = "gcolLastName"
        Me.gcolLastName.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolLastName.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolLastName.Visible = True
        Me.gcolLastName.VisibleIndex = 1
        Me.gcolLastName.Width = 120
        '
        'gcolAddressLine1
        '
        Me.gcolAddressLine1.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolAddressLine1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolAddressLine1.Caption = "Address Line 1"
        Me.gcolAddressLine1.FieldName = "AddressLine1"
        Me.gcolAddressLine1.MaxWidth = 150
        Me.gcolAddressLine1.MinWidth = 150
        Me.gcolAddressLine1.Name = "gcolAddressLine1"
        Me.gcolAddressLine1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolAddressLine1.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolAddressLine1.Visible = True
        Me.gcolAddressLine1.VisibleIndex = 2
        Me.gcolAddressLine1.Width = 150
        '
        'gcolAddressLine2
        '
        Me.gcolAddressLine2.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolAddressLine2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolAddressLine2.Caption = "Address Line 2"
        Me.gcolAddressLine2.FieldName = "AddressLine2"
        Me.gcolAddressLine2.MaxWidth = 150
        Me.gcolAddressLine2.MinWidth = 150
        Me.gcolAddressLine2.Name = "gcolAddressLine2"
        Me.gcolAddressLine2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolAddressLine2.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolAddressLine2.Visible = True
        Me.gcolAddressLine2.VisibleIndex = 3
        Me.gcolAddressLine2.Width = 150
        '
        'gcolSubUrb
        '
        Me.gcolSubUrb.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolSubUrb.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolSubUrb.Caption = "Suburb"
        Me.gcolSubUrb.FieldName = "SubUrb"
        Me.gcolSubUrb.MaxWidth = 80
        Me.gcolSubUrb.MinWidth = 80
        Me.gcolSubUrb.Name = "gcolSubUrb"
        Me.gcolSubUrb.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolSubUrb.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolSubUrb.Visible = True
        Me.gcolSubUrb.VisibleIndex = 4
        Me.gcolSubUrb.Width = 80
        '
        'gcolState
        '
        Me.gcolState.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolState.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolState.Caption = "State"
        Me.gcolState.FieldName = "State"
        Me.gcolState.MaxWidth = 80
        Me.gcolState.MinWidth = 80
        Me.gcolState.Name = "gcolState"
        Me.gcolState.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolState.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolState.Visible = True
        Me.gcolState.VisibleIndex = 5
        Me.gcolState.Width = 80
        '
        'gcolPostCode
        '
        Me.gcolPostCode.AppearanceCell.Options.UseTextOptions = True
        Me.gcolPostCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gcolPostCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolPostCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolPostCode.Caption = "Post Code"
        Me.gcolPostCode.FieldName = "PostCode"
        Me.gcolPostCode.MaxWidth = 60
        Me.gcolPostCode.MinWidth = 60
        Me.gcolPostCode.Name = "gcolPostCode"
        Me.gcolPostCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcolPostCode.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.gcolPostCode.Visible = True
        Me.gcolPostCode.VisibleIndex = 6
        Me.gcolPostCode.Width = 60
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(2, 266)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(113, 22)
        Me.btnSelectAll.StyleController = Me.LayoutControl4
        Me.btnSelectAll.TabIndex = 16
        Me.btnSelectAll.Text = "Select All"
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CustomizationFormText = "LayoutControlGroup11"
        Me.LayoutControlGroup11.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup11.GroupBordersVisible = False
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem18, Me.EmptySpaceItem19, Me.EmptySpaceItem20, Me.LayoutControlItem11, Me.EmptySpaceItem15})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControlGroup11.Text = "LayoutControlGroup11"
        Me.LayoutControlGroup11.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.gcSelectionList
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(579, 237)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnSelectAll
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnSelectNone
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(127, 264)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 254)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(579, 10)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(235, 264)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(344, 26)
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(117, 264)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.labelCount
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(438, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(141, 17)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(438, 17)
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'wpLabelContent
        '
        Me.wpLabelContent.Controls.Add(Me.LayoutControl1)
        Me.wpLabelContent.Name = "wpLabelContent"
        Me.wpLabelContent.Size = New System.Drawing.Size(579, 290)
        Me.wpLabelContent.Text = "Label Content"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.editorLabelText)
        Me.LayoutControl1.Controls.Add(Me.lbDataFields)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lbDataFields
        '
        Me.lbDataFields.Items.AddRange(New Object() {"Title", "First Name", "Last Name", "Address Line 1", "Address Line 2", "Suburb", "State/Region", "Postal Code"})
        Me.lbDataFields.Location = New System.Drawing.Point(384, 33)
        Me.lbDataFields.Name = "lbDataFields"
        Me.lbDataFields.Size = New System.Drawing.Size(181, 243)
        Me.lbDataFields.StyleController = Me.LayoutControl1
        Me.lbDataFields.TabIndex = 16
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem1, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Label Text"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(360, 290)
        Me.LayoutControlGroup2.Text = "Text Format"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(360, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 290)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "Data Fields"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(370, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(209, 290)
        Me.LayoutControlGroup3.Text = "Data Fields"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lbDataFields
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(185, 247)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'wpLabelSetup
        '
        Me.wpLabelSetup.Controls.Add(Me.LayoutControl2)
        Me.wpLabelSetup.Name = "wpLabelSetup"
        Me.wpLabelSetup.Size = New System.Drawing.Size(579, 290)
        Me.wpLabelSetup.Text = "Label Setup"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.seVertical)
        Me.LayoutControl2.Controls.Add(Me.seHorizontal)
        Me.LayoutControl2.Controls.Add(Me.seTop)
        Me.LayoutControl2.Controls.Add(Me.seLeft)
        Me.LayoutControl2.Controls.Add(Me.seHeight)
        Me.LayoutControl2.Controls.Add(Me.seWidth)
        Me.LayoutControl2.Controls.Add(Me.seNumberOfColumns)
        Me.LayoutControl2.Controls.Add(Me.seNumberOfRows)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControl2.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'seVertical
        '
        Me.seVertical.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seVertical.Location = New System.Drawing.Point(414, 158)
        Me.seVertical.Name = "seVertical"
        Me.seVertical.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seVertical.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seVertical.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seVertical.Size = New System.Drawing.Size(130, 20)
        Me.seVertical.StyleController = Me.LayoutControl2
        Me.seVertical.TabIndex = 12
        '
        'seHorizontal
        '
        Me.seHorizontal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seHorizontal.Location = New System.Drawing.Point(414, 134)
        Me.seHorizontal.Name = "seHorizontal"
        Me.seHorizontal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seHorizontal.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seHorizontal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seHorizontal.Size = New System.Drawing.Size(130, 20)
        Me.seHorizontal.StyleController = Me.LayoutControl2
        Me.seHorizontal.TabIndex = 11
        '
        'seTop
        '
        Me.seTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seTop.Location = New System.Drawing.Point(114, 158)
        Me.seTop.Name = "seTop"
        Me.seTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seTop.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seTop.Size = New System.Drawing.Size(141, 20)
        Me.seTop.StyleController = Me.LayoutControl2
        Me.seTop.TabIndex = 10
        '
        'seLeft
        '
        Me.seLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seLeft.Location = New System.Drawing.Point(114, 134)
        Me.seLeft.Name = "seLeft"
        Me.seLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seLeft.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seLeft.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seLeft.Size = New System.Drawing.Size(141, 20)
        Me.seLeft.StyleController = Me.LayoutControl2
        Me.seLeft.TabIndex = 9
        '
        'seHeight
        '
        Me.seHeight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seHeight.Location = New System.Drawing.Point(414, 57)
        Me.seHeight.Name = "seHeight"
        Me.seHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seHeight.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seHeight.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seHeight.Size = New System.Drawing.Size(130, 20)
        Me.seHeight.StyleController = Me.LayoutControl2
        Me.seHeight.TabIndex = 8
        '
        'seWidth
        '
        Me.seWidth.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seWidth.Location = New System.Drawing.Point(414, 33)
        Me.seWidth.Name = "seWidth"
        Me.seWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seWidth.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seWidth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seWidth.Size = New System.Drawing.Size(130, 20)
        Me.seWidth.StyleController = Me.LayoutControl2
        Me.seWidth.TabIndex = 7
        '
        'seNumberOfColumns
        '
        Me.seNumberOfColumns.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seNumberOfColumns.Location = New System.Drawing.Point(114, 57)
        Me.seNumberOfColumns.Name = "seNumberOfColumns"
        Me.seNumberOfColumns.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seNumberOfColumns.Size = New System.Drawing.Size(162, 20)
        Me.seNumberOfColumns.StyleController = Me.LayoutControl2
        Me.seNumberOfColumns.TabIndex = 6
        '
        'seNumberOfRows
        '
        Me.seNumberOfRows.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seNumberOfRows.Location = New System.Drawing.Point(114, 33)
        Me.seNumberOfRows.Name = "seNumberOfRows"
        Me.seNumberOfRows.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seNumberOfRows.Size = New System.Drawing.Size(162, 20)
        Me.seNumberOfRows.StyleController = Me.LayoutControl2
        Me.seNumberOfRows.TabIndex = 5
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.EmptySpaceItem2, Me.LayoutControlGroup8, Me.LayoutControlGroup5, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.EmptySpaceItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(579, 290)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "Page Margins"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem7, Me.EmptySpaceItem11, Me.EmptySpaceItem13})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(290, 91)
        Me.LayoutControlGroup6.Text = "Page Margins"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.seLeft
        Me.LayoutControlItem7.CustomizationFormText = "Left:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem7.Text = "Left:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.seTop
        Me.LayoutControlItem8.CustomizationFormText = "Top:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(245, 24)
        Me.LayoutControlItem8.Text = "Top:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(245, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(255, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(255, 24)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "Space Between Labels"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem9, Me.EmptySpaceItem12, Me.EmptySpaceItem14})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(300, 101)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(279, 91)
        Me.LayoutControlGroup7.Text = "Space Between Labels"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.seHorizontal
        Me.LayoutControlItem9.CustomizationFormText = "Horizontal:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem9.Text = "Horizontal:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.seVertical
        Me.LayoutControlItem10.CustomizationFormText = "Vertical:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem10.Text = "Vertical:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(234, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(244, 24)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(290, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 192)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.CustomizationFormText = "Label Size"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem6, Me.EmptySpaceItem10})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(279, 91)
        Me.LayoutControlGroup8.Text = "Label Size"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.seWidth
        Me.LayoutControlItem5.CustomizationFormText = "Width:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem5.Text = "Width:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.seHeight
        Me.LayoutControlItem6.CustomizationFormText = "Height:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(234, 24)
        Me.LayoutControlItem6.Text = "Height:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(234, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(11, 20)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(244, 20)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(11, 28)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "Number of Labels"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(290, 91)
        Me.LayoutControlGroup5.Text = "Number of Labels"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.seNumberOfColumns
        Me.LayoutControlItem4.CustomizationFormText = "Number of Columns:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem4.Text = "Number of Columns:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.seNumberOfRows
        Me.LayoutControlItem3.CustomizationFormText = "Number of Rows:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem3.Text = "Number of Rows:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(579, 98)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 91)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(290, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(300, 91)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(279, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'editorLabelText
        '
        Me.editorLabelText.FormattedText = resources.GetString("editorLabelText.FormattedText")
        Me.editorLabelText.Location = New System.Drawing.Point(14, 33)
        Me.editorLabelText.Name = "editorLabelText"
        Me.editorLabelText.PlainText = ""
        Me.editorLabelText.Size = New System.Drawing.Size(332, 243)
        Me.editorLabelText.TabIndex = 17
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.editorLabelText
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(336, 247)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LabelWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 452)
        Me.Controls.Add(Me.wizardMain)
        Me.Name = "LabelWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Label Preparation Wizard"
        CType(Me.wizardMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wizardMain.ResumeLayout(False)
        Me.wpLabelType.ResumeLayout(False)
        CType(Me.rgpLabelType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wpListSelection.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.gcSelectionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSelectionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wpLabelContent.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lbDataFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wpLabelSetup.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.seVertical.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seHorizontal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seNumberOfColumns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seNumberOfRows.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wizardMain As DevExpress.XtraWizard.WizardControl
    Friend WithEvents wpWelcome As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents wpLabelType As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wpCompletion As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents wpListSelection As DevExpress.XtraWizard.WizardPage
    Friend WithEvents wpLabelContent As DevExpress.XtraWizard.WizardPage
    Friend WithEvents rgpLabelType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents gcSelectionList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSelectionList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcolTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolAddressLine1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolAddressLine2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolSubUrb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPostCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lbDataFields As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents wpLabelSetup As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents seNumberOfRows As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seNumberOfColumns As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seWidth As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seHeight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents seLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seHorizontal As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents seVertical As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSelectNone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents labelCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents editorLabelText As vellaLix.UI.FormatEditControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
