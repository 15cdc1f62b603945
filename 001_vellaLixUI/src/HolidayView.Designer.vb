Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HolidayView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.xpcHolidays = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHolidayGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOccursOn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoOccurOnDE = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colIsActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolSpace = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lcMain = New DevExpress.XtraLayout.LayoutControl()
        Me.beOutlookHolidayFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.sbImportOutlookHolidays = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciOutlookHolidayFile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ccbeHolidayLocations = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoOccurOnDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoOccurOnDE.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcMain.SuspendLayout()
        CType(Me.beOutlookHolidayFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOutlookHolidayFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccbeHolidayLocations.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.xpcHolidays
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(4, 52)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoOccurOnDE})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(743, 424)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'xpcHolidays
        '
        Me.xpcHolidays.ObjectType = GetType(vellaLix.Data.Holiday)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHolidayGUID, Me.colTitle, Me.colOccursOn, Me.colIsActive, Me.gcolSpace, Me.colLocation})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        '
        'colHolidayGUID
        '
        Me.colHolidayGUID.AppearanceCell.Options.UseTextOptions = True
        Me.colHolidayGUID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colHolidayGUID.AppearanceHeader.Options.UseTextOptions = True
        Me.colHolidayGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colHolidayGUID.FieldName = "HolidayGUID"
        Me.colHolidayGUID.Name = "colHolidayGUID"
        '
        'colTitle
        '
        Me.colTitle.AppearanceCell.Options.UseTextOptions = True
        Me.colTitle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colTitle.AppearanceHeader.Options.UseTextOptions = True
        Me.colTitle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 1
        Me.colTitle.Width = 292
        '
        'colOccursOn
        '
        Me.colOccursOn.AppearanceCell.Options.UseTextOptions = True
        Me.colOccursOn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOccursOn.AppearanceHeader.Options.UseTextOptions = True
        Me.colOccursOn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOccursOn.ColumnEdit = Me.repoOccurOnDE
        Me.colOccursOn.FieldName = "OccursOn"
        Me.colOccursOn.MaxWidth = 90
        Me.colOccursOn.MinWidth = 90
        Me.colOccursOn.Name = "colOccursOn"
        Me.colOccursOn.Visible = True
        Me.colOccursOn.VisibleIndex = 2
        Me.colOccursOn.Width = 90
        '
        'repoOccurOnDE
        '
        Me.repoOccurOnDE.AutoHeight = False
        Me.repoOccurOnDE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoOccurOnDE.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoOccurOnDE.Name = "repoOccurOnDE"
        '
        'colIsActive
        '
        Me.colIsActive.AppearanceCell.Options.UseTextOptions = True
        Me.colIsActive.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsActive.AppearanceHeader.Options.UseTextOptions = True
        Me.colIsActive.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsActive.Caption = "Active"
        Me.colIsActive.FieldName = "IsActive"
        Me.colIsActive.MaxWidth = 50
        Me.colIsActive.MinWidth = 50
        Me.colIsActive.Name = "colIsActive"
        Me.colIsActive.Visible = True
        Me.colIsActive.VisibleIndex = 0
        Me.colIsActive.Width = 50
        '
        'gcolSpace
        '
        Me.gcolSpace.Caption = " "
        Me.gcolSpace.Name = "gcolSpace"
        Me.gcolSpace.OptionsColumn.AllowEdit = False
        Me.gcolSpace.OptionsColumn.ReadOnly = True
        Me.gcolSpace.Visible = True
        Me.gcolSpace.VisibleIndex = 4
        Me.gcolSpace.Width = 98
        '
        'colLocation
        '
        Me.colLocation.Caption = "Location"
        Me.colLocation.FieldName = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.ToolTip = "Refers to the location/country the holiday is applied to (e.g. Australia, New Ze" &
    "aland, etc.)"
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 3
        Me.colLocation.Width = 195
        '
        'lcMain
        '
        Me.lcMain.Controls.Add(Me.ccbeHolidayLocations)
        Me.lcMain.Controls.Add(Me.beOutlookHolidayFile)
        Me.lcMain.Controls.Add(Me.sbImportOutlookHolidays)
        Me.lcMain.Controls.Add(Me.MaintenanceGridControl)
        Me.lcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcMain.Location = New System.Drawing.Point(0, 0)
        Me.lcMain.Margin = New System.Windows.Forms.Padding(0)
        Me.lcMain.Name = "lcMain"
        Me.lcMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1266, 270, 250, 350)
        Me.lcMain.Root = Me.LayoutControlGroup1
        Me.lcMain.Size = New System.Drawing.Size(751, 480)
        Me.lcMain.TabIndex = 2
        Me.lcMain.Text = "LayoutControl1"
        '
        'beOutlookHolidayFile
        '
        Me.beOutlookHolidayFile.Location = New System.Drawing.Point(105, 4)
        Me.beOutlookHolidayFile.Name = "beOutlookHolidayFile"
        Me.beOutlookHolidayFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beOutlookHolidayFile.Size = New System.Drawing.Size(458, 20)
        Me.beOutlookHolidayFile.StyleController = Me.lcMain
        Me.beOutlookHolidayFile.TabIndex = 5
        '
        'sbImportOutlookHolidays
        '
        Me.sbImportOutlookHolidays.Location = New System.Drawing.Point(577, 4)
        Me.sbImportOutlookHolidays.Name = "sbImportOutlookHolidays"
        Me.sbImportOutlookHolidays.Size = New System.Drawing.Size(170, 22)
        Me.sbImportOutlookHolidays.StyleController = Me.lcMain
        Me.sbImportOutlookHolidays.TabIndex = 4
        Me.sbImportOutlookHolidays.Text = "Import Outlook Holidays ..."
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.lciOutlookHolidayFile, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(751, 480)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(747, 428)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.sbImportOutlookHolidays
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(573, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(174, 48)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(563, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciOutlookHolidayFile
        '
        Me.lciOutlookHolidayFile.Control = Me.beOutlookHolidayFile
        Me.lciOutlookHolidayFile.CustomizationFormText = "Outlook Holiday File:"
        Me.lciOutlookHolidayFile.Location = New System.Drawing.Point(0, 0)
        Me.lciOutlookHolidayFile.Name = "lciOutlookHolidayFile"
        Me.lciOutlookHolidayFile.Size = New System.Drawing.Size(563, 24)
        Me.lciOutlookHolidayFile.Text = "Outlook Holiday File:"
        Me.lciOutlookHolidayFile.TextSize = New System.Drawing.Size(98, 13)
        '
        'ccbeHolidayLocations
        '
        Me.ccbeHolidayLocations.EditValue = ""
        Me.ccbeHolidayLocations.Location = New System.Drawing.Point(105, 28)
        Me.ccbeHolidayLocations.Name = "ccbeHolidayLocations"
        Me.ccbeHolidayLocations.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ccbeHolidayLocations.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Australia", "Australia"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("New Zealand", "New Zealand"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("United States", "United States")})
        Me.ccbeHolidayLocations.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ccbeHolidayLocations.Size = New System.Drawing.Size(458, 20)
        Me.ccbeHolidayLocations.StyleController = Me.lcMain
        Me.ccbeHolidayLocations.TabIndex = 6
        Me.ccbeHolidayLocations.ToolTip = "e.g.  Australia, New Zealand, United States"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ccbeHolidayLocations
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(563, 24)
        Me.LayoutControlItem3.Text = "Country/Location:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(98, 13)
        '
        'HolidayView
        '
        Me.Controls.Add(Me.lcMain)
        Me.Name = "HolidayView"
        Me.Size = New System.Drawing.Size(751, 480)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoOccurOnDE.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoOccurOnDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcMain.ResumeLayout(False)
        CType(Me.beOutlookHolidayFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOutlookHolidayFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccbeHolidayLocations.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents xpcHolidays As DevExpress.Xpo.XPCollection
    Friend WithEvents colHolidayGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOccursOn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoOccurOnDE As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colIsActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolSpace As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lcMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents sbImportOutlookHolidays As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents beOutlookHolidayFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciOutlookHolidayFile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ccbeHolidayLocations As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
