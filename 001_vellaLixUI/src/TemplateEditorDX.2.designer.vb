Namespace vellaLix.UI
Partial Public Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim OptionsSpelling1 As DevExpress.XtraSpellChecker.OptionsSpelling = New DevExpress.XtraSpellChecker.OptionsSpelling()
        CType(Me.clItemTypeContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clKeyContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clValueContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCheckAsYouType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFloatingObjectOutlineWeight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBorderLineWeight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoLabelTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceShowLabelBorders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.HeaderFooterToolsRibbonPageCategory1, Me.TableToolsRibbonPageCategory1})
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pgeLetters, Me.HomeRibbonPage1, Me.InsertRibbonPage1, Me.ViewRibbonPage1, Me.pgeLabel, Me.PageLayoutRibbonPage1})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClients, Me.RepositoryItemLookUpEdit3, Me.ddAppointments, Me.ddTemplates, Me.ddCheckAsYouType, Me.RepositoryItemFontEdit1, Me.RepositoryItemRichEditFontSizeEdit1, Me.RepositoryItemFloatingObjectOutlineWeight1, Me.RepositoryItemBorderLineStyle1, Me.RepositoryItemBorderLineWeight1, Me.repoLabelTemplates, Me.ceShowLabelBorders})
        Me.RibbonControl.Size = New System.Drawing.Size(1150, 141)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'ddClientsContainer
        '
        Me.ddClientsContainer.Caption = "Client"
        Me.ddClientsContainer.Edit = Me.ddClients
        Me.ddClientsContainer.EditWidth = 200
        Me.ddClientsContainer.Glyph = My.Resources.Resources.clients_16
        Me.ddClientsContainer.Id = 7
        Me.ddClientsContainer.LargeGlyph = My.Resources.Resources.clients_32
        Me.ddClientsContainer.Name = "ddClientsContainer"
        Me.ddClientsContainer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'ddClients
        '
        Me.ddClients.AutoHeight = False
        Me.ddClients.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClients.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Client.ClientID", 88, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client.ClientFirstLastName", 132, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Client.ClientLastFirstName", 132, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddClients.DisplayMember = "Client.ClientFirstLastName"
        Me.ddClients.Name = "ddClients"
        Me.ddClients.NullText = "<Not Selected>"
        Me.ddClients.ShowHeader = False
        Me.ddClients.ValueMember = "Client.ClientID"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Refresh Client list"
        Me.btnRefresh.Glyph = My.Resources.Resources.clients_reload_16
        Me.btnRefresh.Id = 9
        Me.btnRefresh.LargeGlyph = My.Resources.Resources.clients_reload_32
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'btnCharacter
        '
        Me.btnCharacter.Caption = "C&haracter..."
        Me.btnCharacter.CategoryGuid = New System.Guid("9b32ce34-d27b-47e6-84b3-274bee86c328")
        Me.btnCharacter.Glyph = My.Resources.Resources.FontDialog
        Me.btnCharacter.Id = 33
        Me.btnCharacter.Name = "btnCharacter"
        '
        'btnParagraph
        '
        Me.btnParagraph.Caption = "Pa&ragraph..."
        Me.btnParagraph.CategoryGuid = New System.Guid("9b32ce34-d27b-47e6-84b3-274bee86c328")
        Me.btnParagraph.Glyph = My.Resources.Resources.paragraph
        Me.btnParagraph.Id = 34
        Me.btnParagraph.Name = "btnParagraph"
        '
        'btnBulletsandNumbering
        '
        Me.btnBulletsandNumbering.Caption = "Bullets and &Numbering..."
        Me.btnBulletsandNumbering.CategoryGuid = New System.Guid("9b32ce34-d27b-47e6-84b3-274bee86c328")
        Me.btnBulletsandNumbering.Id = 35
        Me.btnBulletsandNumbering.Name = "btnBulletsandNumbering"
        '
        'btnInsertTable
        '
        Me.btnInsertTable.Caption = "&Insert Table..."
        Me.btnInsertTable.CategoryGuid = New System.Guid("9b32ce34-d27b-47e6-84b3-274bee86c328")
        Me.btnInsertTable.Id = 36
        Me.btnInsertTable.Name = "btnInsertTable"
        '
        'btnTableProperties
        '
        Me.btnTableProperties.Caption = "T&able Properties..."
        Me.btnTableProperties.CategoryGuid = New System.Guid("9b32ce34-d27b-47e6-84b3-274bee86c328")
        Me.btnTableProperties.Id = 37
        Me.btnTableProperties.Name = "btnTableProperties"
        '
        'btnFormatImage
        '
        Me.btnFormatImage.Caption = "Format &Image..."
        Me.btnFormatImage.CategoryGuid = New System.Guid("156fcc74-bbfa-4310-b373-6af843a4eca8")
        Me.btnFormatImage.Id = 41
        Me.btnFormatImage.Name = "btnFormatImage"
        '
        'mnuTable
        '
        Me.mnuTable.Caption = "&Table"
        Me.mnuTable.Id = 55
        Me.mnuTable.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Delete), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Split), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Select), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Properties)})
        Me.mnuTable.Name = "mnuTable"
        '
        'mnuTable_Insert
        '
        Me.mnuTable_Insert.Caption = "&Insert"
        Me.mnuTable_Insert.Glyph = My.Resources.Resources.next_16
        Me.mnuTable_Insert.Id = 56
        Me.mnuTable_Insert.LargeGlyph = My.Resources.Resources.next_32
        Me.mnuTable_Insert.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert_Table), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert_ColumnToTheLeft, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert_ColumnToTheRight), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert_RowAbove, True), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Insert_RowBelow)})
        Me.mnuTable_Insert.Name = "mnuTable_Insert"
        Me.mnuTable_Insert.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'mnuTable_Insert_Table
        '
        Me.mnuTable_Insert_Table.Caption = "&Table..."
        Me.mnuTable_Insert_Table.Id = 63
        Me.mnuTable_Insert_Table.Name = "mnuTable_Insert_Table"
        '
        'mnuTable_Insert_ColumnToTheLeft
        '
        Me.mnuTable_Insert_ColumnToTheLeft.Caption = "Column to the &Left"
        Me.mnuTable_Insert_ColumnToTheLeft.Enabled = False
        Me.mnuTable_Insert_ColumnToTheLeft.Id = 64
        Me.mnuTable_Insert_ColumnToTheLeft.Name = "mnuTable_Insert_ColumnToTheLeft"
        '
        'mnuTable_Insert_ColumnToTheRight
        '
        Me.mnuTable_Insert_ColumnToTheRight.Caption = "Column to the &Right"
        Me.mnuTable_Insert_ColumnToTheRight.Enabled = False
        Me.mnuTable_Insert_ColumnToTheRight.Id = 65
        Me.mnuTable_Insert_ColumnToTheRight.Name = "mnuTable_Insert_ColumnToTheRight"
        '
        'mnuTable_Insert_RowAbove
        '
        Me.mnuTable_Insert_RowAbove.Caption = "Row &Above"
        Me.mnuTable_Insert_RowAbove.Enabled = False
        Me.mnuTable_Insert_RowAbove.Id = 66
        Me.mnuTable_Insert_RowAbove.Name = "mnuTable_Insert_RowAbove"
        '
        'mnuTable_Insert_RowBelow
        '
        Me.mnuTable_Insert_RowBelow.Caption = "Row &Below"
        Me.mnuTable_Insert_RowBelow.Enabled = False
        Me.mnuTable_Insert_RowBelow.Id = 67
        Me.mnuTable_Insert_RowBelow.Name = "mnuTable_Insert_RowBelow"
        '
        'mnuTable_Delete
        '
        Me.mnuTable_Delete.Caption = "&Delete"
        Me.mnuTable_Delete.Enabled = False
        Me.mnuTable_Delete.Glyph = My.Resources.Resources.delete_16
        Me.mnuTable_Delete.Id = 57
        Me.mnuTable_Delete.LargeGlyph = My.Resources.Resources.delete_32
        Me.mnuTable_Delete.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Delete_Table), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Delete_Column), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Delete_Rows)})
        Me.mnuTable_Delete.Name = "mnuTable_Delete"
        Me.mnuTable_Delete.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'mnuTable_Delete_Table
        '
        Me.mnuTable_Delete_Table.Caption = "Table"
        Me.mnuTable_Delete_Table.Id = 68
        Me.mnuTable_Delete_Table.Name = "mnuTable_Delete_Table"
        '
        'mnuTable_Delete_Column
        '
        Me.mnuTable_Delete_Column.Caption = "&Column"
        Me.mnuTable_Delete_Column.Id = 69
        Me.mnuTable_Delete_Column.Name = "mnuTable_Delete_Column"
        '
        'mnuTable_Delete_Rows
        '
        Me.mnuTable_Delete_Rows.Caption = "&Rows"
        Me.mnuTable_Delete_Rows.Id = 70
        Me.mnuTable_Delete_Rows.Name = "mnuTable_Delete_Rows"
        '
        'mnuTable_Split
        '
        Me.mnuTable_Split.Caption = "&Split"
        Me.mnuTable_Split.Enabled = False
        Me.mnuTable_Split.Glyph = My.Resources.Resources.arrow_bi_16
        Me.mnuTable_Split.Id = 59
        Me.mnuTable_Split.LargeGlyph = My.Resources.Resources.arrow_bi_32
        Me.mnuTable_Split.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuSplit_Above), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuSplit_Below)})
        Me.mnuTable_Split.Name = "mnuTable_Split"
        Me.mnuTable_Split.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'mnuSplit_Above
        '
        Me.mnuSplit_Above.Caption = "&Above"
        Me.mnuSplit_Above.Id = 71
        Me.mnuSplit_Above.Name = "mnuSplit_Above"
        '
        'mnuSplit_Below
        '
        Me.mnuSplit_Below.Caption = "&Below"
        Me.mnuSplit_Below.Id = 72
        Me.mnuSplit_Below.Name = "mnuSplit_Below"
        '
        'mnuTable_Select
        '
        Me.mnuTable_Select.Caption = "S&elect"
        Me.mnuTable_Select.Enabled = False
        Me.mnuTable_Select.Glyph = My.Resources.Resources.hand_16
        Me.mnuTable_Select.Id = 60
        Me.mnuTable_Select.LargeGlyph = My.Resources.Resources.hand_32
        Me.mnuTable_Select.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Select_Table), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Select_Row), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuTable_Select_Cell)})
        Me.mnuTable_Select.Name = "mnuTable_Select"
        Me.mnuTable_Select.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'mnuTable_Select_Table
        '
        Me.mnuTable_Select_Table.Caption = "&Table"
        Me.mnuTable_Select_Table.Id = 73
        Me.mnuTable_Select_Table.Name = "mnuTable_Select_Table"
        '
        'mnuTable_Select_Row
        '
        Me.mnuTable_Select_Row.Caption = "&Row"
        Me.mnuTable_Select_Row.Id = 74
        Me.mnuTable_Select_Row.Name = "mnuTable_Select_Row"
        '
        'mnuTable_Select_Cell
        '
        Me.mnuTable_Select_Cell.Caption = "&Cell"
        Me.mnuTable_Select_Cell.Id = 75
        Me.mnuTable_Select_Cell.Name = "mnuTable_Select_Cell"
        '
        'mnuTable_Properties
        '
        Me.mnuTable_Properties.Caption = "&Properties..."
        Me.mnuTable_Properties.Enabled = False
        Me.mnuTable_Properties.Glyph = My.Resources.Resources.list_16
        Me.mnuTable_Properties.Id = 62
        Me.mnuTable_Properties.LargeGlyph = My.Resources.Resources.list_32
        Me.mnuTable_Properties.Name = "mnuTable_Properties"
        Me.mnuTable_Properties.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'mnuTable_GridLines
        '
        Me.mnuTable_GridLines.Caption = "&Grid Lines"
        Me.mnuTable_GridLines.Id = 61
        Me.mnuTable_GridLines.Name = "mnuTable_GridLines"
        '
        'btnFontBold
        '
        Me.btnFontBold.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.btnFontBold.Caption = "Bold"
        Me.btnFontBold.Glyph = My.Resources.Resources.Bold
        Me.btnFontBold.Hint = "Bold"
        Me.btnFontBold.Id = 77
        Me.btnFontBold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B)
        Me.btnFontBold.Name = "btnFontBold"
        '
        'btnFontItalic
        '
        Me.btnFontItalic.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.btnFontItalic.Caption = "Italic"
        Me.btnFontItalic.Glyph = My.Resources.Resources.Italic
        Me.btnFontItalic.Hint = "Italic"
        Me.btnFontItalic.Id = 78
        Me.btnFontItalic.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I)
        Me.btnFontItalic.Name = "btnFontItalic"
        '
        'btnBullets
        '
        Me.btnBullets.Caption = "Bullets"
        Me.btnBullets.Glyph = My.Resources.Resources.bullets
        Me.btnBullets.Hint = "Bullets"
        Me.btnBullets.Id = 79
        Me.btnBullets.Name = "btnBullets"
        Me.btnBullets.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'btnNumbering
        '
        Me.btnNumbering.Caption = "Numbers"
        Me.btnNumbering.Glyph = My.Resources.Resources.numbering
        Me.btnNumbering.Hint = "Numbers"
        Me.btnNumbering.Id = 80
        Me.btnNumbering.Name = "btnNumbering"
        Me.btnNumbering.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'btnIndentIncrease
        '
        Me.btnIndentIncrease.Caption = "Indent Increase"
        Me.btnIndentIncrease.Glyph = My.Resources.Resources.indent_increase
        Me.btnIndentIncrease.Hint = "Indent Increase"
        Me.btnIndentIncrease.Id = 81
        Me.btnIndentIncrease.Name = "btnIndentIncrease"
        '
        'btnIndentDecrease
        '
        Me.btnIndentDecrease.Caption = "Indent Decrease"
        Me.btnIndentDecrease.Glyph = My.Resources.Resources.indent_decrease
        Me.btnIndentDecrease.Hint = "Indent Decrease"
        Me.btnIndentDecrease.Id = 82
        Me.btnIndentDecrease.Name = "btnIndentDecrease"
        '
        'ddAppointmentsContainer
        '
        Me.ddAppointmentsContainer.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ddAppointmentsContainer.Caption = "Appointment"
        Me.ddAppointmentsContainer.Edit = Me.ddAppointments
        Me.ddAppointmentsContainer.EditWidth = 200
        Me.ddAppointmentsContainer.Glyph = My.Resources.Resources.calendar_16
        Me.ddAppointmentsContainer.Id = 89
        Me.ddAppointmentsContainer.Name = "ddAppointmentsContainer"
        '
        'ddAppointments
        '
        Me.ddAppointments.AutoHeight = False
        Me.ddAppointments.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddAppointments.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentGUID", "Appointment GUID", 169, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentStartTime", "Appointment Start Time", 206, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddAppointments.DisplayMember = "Appointments.AppointmentStartTime"
        Me.ddAppointments.Name = "ddAppointments"
        Me.ddAppointments.NullText = "<Not Selected>"
        Me.ddAppointments.ShowHeader = False
        Me.ddAppointments.ValueMember = "Appointments.AppointmentGUID"
        '
        'ddTemplatesContainer
        '
        Me.ddTemplatesContainer.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ddTemplatesContainer.Caption = "Template"
        Me.ddTemplatesContainer.Edit = Me.ddTemplates
        Me.ddTemplatesContainer.EditWidth = 200
        Me.ddTemplatesContainer.Glyph = My.Resources.Resources.documents_16
        Me.ddTemplatesContainer.Id = 92
        Me.ddTemplatesContainer.LargeGlyph = My.Resources.Resources.documents_32
        Me.ddTemplatesContainer.Name = "ddTemplatesContainer"
        '
        'ddTemplates
        '
        Me.ddTemplates.AutoHeight = False
        Me.ddTemplates.AutoSearchColumnIndex = 1
        Me.ddTemplates.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddTemplates.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Report", "", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReportPath", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddTemplates.Name = "ddTemplates"
        Me.ddTemplates.NullText = ""
        Me.ddTemplates.ShowHeader = False
        '
        'btnAlignLeft
        '
        Me.btnAlignLeft.Caption = "Align Left"
        Me.btnAlignLeft.Glyph = My.Resources.Resources.align_left
        Me.btnAlignLeft.Hint = "Align Left"
        Me.btnAlignLeft.Id = 93
        Me.btnAlignLeft.Name = "btnAlignLeft"
        '
        'btnCenter
        '
        Me.btnCenter.Caption = "Center"
        Me.btnCenter.Glyph = My.Resources.Resources.align_center
        Me.btnCenter.Hint = "Center"
        Me.btnCenter.Id = 94
        Me.btnCenter.Name = "btnCenter"
        '
        'btnAlignRight
        '
        Me.btnAlignRight.Caption = "Align Right"
        Me.btnAlignRight.Glyph = My.Resources.Resources.align_right
        Me.btnAlignRight.Hint = "Align Right"
        Me.btnAlignRight.Id = 95
        Me.btnAlignRight.Name = "btnAlignRight"
        '
        'btnJustify
        '
        Me.btnJustify.Caption = "Justify"
        Me.btnJustify.Glyph = My.Resources.Resources.align_full
        Me.btnJustify.Hint = "Justify"
        Me.btnJustify.Id = 96
        Me.btnJustify.Name = "btnJustify"
        '
        'btnMerge
        '
        Me.btnMerge.Caption = "Merge"
        Me.btnMerge.Glyph = My.Resources.Resources.copy_next_16
        Me.btnMerge.Hint = "Merge data"
        Me.btnMerge.Id = 98
        Me.btnMerge.LargeGlyph = My.Resources.Resources.copy_next_32
        Me.btnMerge.LargeWidth = 60
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'btnEmail
        '
        Me.btnEmail.Caption = "Email"
        Me.btnEmail.Enabled = False
        Me.btnEmail.Glyph = My.Resources.Resources.mail_next_24
        Me.btnEmail.Id = 99
        Me.btnEmail.Name = "btnEmail"
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.mail_next_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.mail_next_16
        ToolTipTitleItem1.Text = "Send Email"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Email the text of the current document to the Client or any other Recipient"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnEmail.SuperTip = SuperToolTip1
        '
        'btnEmailAsAttachment
        '
        Me.btnEmailAsAttachment.Caption = "Email As Attachment"
        Me.btnEmailAsAttachment.Enabled = False
        Me.btnEmailAsAttachment.Glyph = My.Resources.Resources.attach_next_24
        Me.btnEmailAsAttachment.Id = 100
        Me.btnEmailAsAttachment.Name = "btnEmailAsAttachment"
        Me.btnEmailAsAttachment.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.attach_next_16
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.attach_next_16
        ToolTipTitleItem2.Text = "Email as Attachment"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Email the current document in the editor as an attachment to the Client or any ot" & _
    "her Recipient." & vbCrLf & vbCrLf & "The document can be sent as a .pdf or .doc or .rtf file."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnEmailAsAttachment.SuperTip = SuperToolTip2
        '
        'barbtnitmCurrentUsername
        '
        Me.barbtnitmCurrentUsername.Caption = "Insert Current User Name"
        Me.barbtnitmCurrentUsername.Glyph = My.Resources.Resources.user_16
        Me.barbtnitmCurrentUsername.Id = 108
        Me.barbtnitmCurrentUsername.Name = "barbtnitmCurrentUsername"
        '
        'baritmDayOfWeek
        '
        Me.baritmDayOfWeek.Caption = "Insert Day of Week"
        Me.baritmDayOfWeek.Glyph = My.Resources.Resources.calendar_day24
        Me.baritmDayOfWeek.Id = 112
        Me.baritmDayOfWeek.Name = "baritmDayOfWeek"
        Me.baritmDayOfWeek.Strings.AddRange(New Object() {"Today", "Tomorrow"})
        '
        'barbtnitmSpellCheck
        '
        Me.barbtnitmSpellCheck.Caption = "Spell Check"
        Me.barbtnitmSpellCheck.Description = "Spell Check"
        Me.barbtnitmSpellCheck.Glyph = My.Resources.Resources.spell_check16
        Me.barbtnitmSpellCheck.Hint = "Spell Check (F7)"
        Me.barbtnitmSpellCheck.Id = 113
        Me.barbtnitmSpellCheck.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.barbtnitmSpellCheck.LargeGlyph = My.Resources.Resources.spellcheck_32
        Me.barbtnitmSpellCheck.Name = "barbtnitmSpellCheck"
        Me.barbtnitmSpellCheck.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'barbtnitmReloadTemplateSmall
        '
        Me.barbtnitmReloadTemplateSmall.Caption = "Reload Template"
        Me.barbtnitmReloadTemplateSmall.Glyph = My.Resources.Resources.document_reload_16
        Me.barbtnitmReloadTemplateSmall.Id = 115
        Me.barbtnitmReloadTemplateSmall.LargeGlyph = My.Resources.Resources.document_reload_32
        Me.barbtnitmReloadTemplateSmall.Name = "barbtnitmReloadTemplateSmall"
        Me.barbtnitmReloadTemplateSmall.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        ToolTipTitleItem3.Appearance.Image = My.Resources.Resources.document_reload_16
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.Resources.document_reload_16
        ToolTipTitleItem3.Text = "Reload Template"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Reloads the currently selected Template in the Letter Editor."
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.info_16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.info_16
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Note: All changes will be lost!"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.barbtnitmReloadTemplateSmall.SuperTip = SuperToolTip3
        '
        'btnSendSecurely
        '
        Me.btnSendSecurely.Caption = "Send Securely"
        Me.btnSendSecurely.Glyph = My.Resources.Resources.mail_lock_16
        Me.btnSendSecurely.Id = 117
        Me.btnSendSecurely.LargeGlyph = My.Resources.Resources.mail_lock_32
        Me.btnSendSecurely.Name = "btnSendSecurely"
        Me.btnSendSecurely.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        ToolTipTitleItem5.Appearance.Image = My.Resources.Resources.mail_lock_16
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = My.Resources.Resources.mail_lock_16
        ToolTipTitleItem5.Text = "Send via Secure channel"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Sends the file currently being edited to your secure messaging client e.g. Referr" & _
    "alNet"
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnSendSecurely.SuperTip = SuperToolTip4
        '
        'btnInsertDateTime1
        '
        Me.btnInsertDateTime1.Caption = "Insert Date/Time"
        Me.btnInsertDateTime1.Glyph = My.Resources.Resources.calendar_month_24
        Me.btnInsertDateTime1.Id = 118
        Me.btnInsertDateTime1.Name = "btnInsertDateTime1"
        Me.btnInsertDateTime1.Strings.AddRange(New Object() {"Long Date", "Short Date"})
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Id = 1
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnAlignLeft)
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnCenter)
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnAlignRight)
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnJustify)
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnIndentIncrease)
        Me.BarButtonGroup1.ItemLinks.Add(Me.btnIndentDecrease)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Id = 2
        Me.BarButtonGroup2.ItemLinks.Add(Me.btnFontItalic)
        Me.BarButtonGroup2.ItemLinks.Add(Me.btnFontBold)
        Me.BarButtonGroup2.ItemLinks.Add(Me.btnBullets)
        Me.BarButtonGroup2.ItemLinks.Add(Me.btnNumbering)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'barbtnGrpHeaderFooter
        '
        Me.barbtnGrpHeaderFooter.Id = 5
        Me.barbtnGrpHeaderFooter.ItemLinks.Add(Me.barbtnitmSwitchHF)
        Me.barbtnGrpHeaderFooter.ItemLinks.Add(Me.barbtnitmGoToNormal)
        Me.barbtnGrpHeaderFooter.ItemLinks.Add(Me.barbtnitmGoToFirst)
        Me.barbtnGrpHeaderFooter.ItemLinks.Add(Me.barbtnitmHeaderFooterDelete)
        Me.barbtnGrpHeaderFooter.Name = "barbtnGrpHeaderFooter"
        '
        'barbtnitmSwitchHF
        '
        Me.barbtnitmSwitchHF.Caption = "Switch"
        Me.barbtnitmSwitchHF.Glyph = My.Resources.Resources.hf_switch
        Me.barbtnitmSwitchHF.Id = 6
        Me.barbtnitmSwitchHF.Name = "barbtnitmSwitchHF"
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.hf_switch
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.hf_switch
        ToolTipTitleItem6.Text = "Header/Footer"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Switch between header and footer"
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.barbtnitmSwitchHF.SuperTip = SuperToolTip5
        '
        'barbtnitmGoToNormal
        '
        Me.barbtnitmGoToNormal.Caption = "Goto Normal"
        Me.barbtnitmGoToNormal.Glyph = My.Resources.Resources.hf_goto_normal
        Me.barbtnitmGoToNormal.Id = 7
        Me.barbtnitmGoToNormal.Name = "barbtnitmGoToNormal"
        ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.hf_goto_normal
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.Resources.hf_goto_normal
        ToolTipTitleItem7.Text = "Header/Footer"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Go to normal header"
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.barbtnitmGoToNormal.SuperTip = SuperToolTip6
        '
        'barbtnitmGoToFirst
        '
        Me.barbtnitmGoToFirst.Caption = "Goto First Header"
        Me.barbtnitmGoToFirst.Glyph = My.Resources.Resources.hf_goto_first
        Me.barbtnitmGoToFirst.Id = 8
        Me.barbtnitmGoToFirst.Name = "barbtnitmGoToFirst"
        ToolTipTitleItem8.Appearance.Image = My.Resources.Resources.hf_goto_first
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.Image = My.Resources.Resources.hf_goto_first
        ToolTipTitleItem8.Text = "Header/Footer"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Go to first page header"
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.barbtnitmGoToFirst.SuperTip = SuperToolTip7
        '
        'barbtnitmHeaderFooterDelete
        '
        Me.barbtnitmHeaderFooterDelete.Caption = "Delete Header/Footer"
        Me.barbtnitmHeaderFooterDelete.Glyph = My.Resources.Resources.hf_delete
        Me.barbtnitmHeaderFooterDelete.Id = 9
        Me.barbtnitmHeaderFooterDelete.Name = "barbtnitmHeaderFooterDelete"
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.hf_delete
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.hf_delete
        ToolTipTitleItem9.Text = "Header/Footer"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Remove header/footer"
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.barbtnitmHeaderFooterDelete.SuperTip = SuperToolTip8
        '
        'barbtnitmAddToSnippets
        '
        Me.barbtnitmAddToSnippets.Caption = "Add to Snippets..."
        Me.barbtnitmAddToSnippets.Glyph = My.Resources.Resources.document_add_16
        Me.barbtnitmAddToSnippets.Id = 11
        Me.barbtnitmAddToSnippets.Name = "barbtnitmAddToSnippets"
        '
        'barbtnitmInsertSnippet
        '
        Me.barbtnitmInsertSnippet.Caption = "Insert Snippet..."
        Me.barbtnitmInsertSnippet.Glyph = My.Resources.Resources.document_write_16
        Me.barbtnitmInsertSnippet.Id = 12
        Me.barbtnitmInsertSnippet.Name = "barbtnitmInsertSnippet"
        '
        'barbtnitmSaveAsTemplate
        '
        Me.barbtnitmSaveAsTemplate.Caption = "Save as Template"
        Me.barbtnitmSaveAsTemplate.Glyph = My.Resources.Resources.floppy_disk_save_16
        Me.barbtnitmSaveAsTemplate.Id = 17
        Me.barbtnitmSaveAsTemplate.Name = "barbtnitmSaveAsTemplate"
        Me.barbtnitmSaveAsTemplate.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem10.Appearance.Image = My.Resources.Resources.floppy_disk_save_16
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.Image = My.Resources.Resources.floppy_disk_save_16
        ToolTipTitleItem10.Text = "Save as Template"
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Save the current document to your Template location.  You will be prompted to gi" & _
    "ve the Template a 'Name' before it is added to the system."
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.barbtnitmSaveAsTemplate.SuperTip = SuperToolTip9
        '
        'barbtnitmManageTemplates
        '
        Me.barbtnitmManageTemplates.Caption = "Manage Templates"
        Me.barbtnitmManageTemplates.Glyph = My.Resources.Resources.document_config_16
        Me.barbtnitmManageTemplates.Id = 18
        Me.barbtnitmManageTemplates.LargeGlyph = My.Resources.Resources.document_config_32
        Me.barbtnitmManageTemplates.Name = "barbtnitmManageTemplates"
        Me.barbtnitmManageTemplates.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'btnNewDocument
        '
        Me.btnNewDocument.Id = 26
        Me.btnNewDocument.Name = "btnNewDocument"
        '
        'btnOpenFile
        '
        Me.btnOpenFile.Id = 27
        Me.btnOpenFile.Name = "btnOpenFile"
        '
        'btnSave
        '
        Me.btnSave.Id = 28
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FileSaveAsItem1
        '
        Me.FileSaveAsItem1.Id = 29
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        '
        'QuickPrintItem1
        '
        Me.QuickPrintItem1.Id = 30
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        Me.QuickPrintItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PrintItem1
        '
        Me.PrintItem1.Id = 31
        Me.PrintItem1.Name = "PrintItem1"
        Me.PrintItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PrintPreviewItem1
        '
        Me.PrintPreviewItem1.Id = 32
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        Me.PrintPreviewItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'UndoItem1
        '
        Me.UndoItem1.Id = 33
        Me.UndoItem1.Name = "UndoItem1"
        Me.UndoItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RedoItem1
        '
        Me.RedoItem1.Id = 34
        Me.RedoItem1.Name = "RedoItem1"
        Me.RedoItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'PasteItem1
        '
        Me.PasteItem1.Id = 35
        Me.PasteItem1.Name = "PasteItem1"
        '
        'CutItem1
        '
        Me.CutItem1.Id = 36
        Me.CutItem1.Name = "CutItem1"
        '
        'CopyItem1
        '
        Me.CopyItem1.Id = 37
        Me.CopyItem1.Name = "CopyItem1"
        '
        'PasteSpecialItem1
        '
        Me.PasteSpecialItem1.Id = 38
        Me.PasteSpecialItem1.Name = "PasteSpecialItem1"
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.Id = 19
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.FontSizeIncreaseItem1)
        Me.BarButtonGroup3.ItemLinks.Add(Me.FontSizeDecreaseItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        Me.BarButtonGroup3.Tag = "{97BBE334-159B-44d9-A168-0411957565E8}"
        '
        'ChangeFontNameItem1
        '
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Id = 39
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.AutoHeight = False
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'ChangeFontSizeItem1
        '
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemRichEditFontSizeEdit1
        Me.ChangeFontSizeItem1.Id = 40
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        '
        'RepositoryItemRichEditFontSizeEdit1
        '
        Me.RepositoryItemRichEditFontSizeEdit1.AutoHeight = False
        Me.RepositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemRichEditFontSizeEdit1.Control = Me.RichEditControl
        Me.RepositoryItemRichEditFontSizeEdit1.Name = "RepositoryItemRichEditFontSizeEdit1"
        '
        'RichEditControl
        '
        Me.RichEditControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditControl.Location = New System.Drawing.Point(2, 2)
        Me.RichEditControl.MenuManager = Me.RibbonControl
        Me.RichEditControl.Name = "RichEditControl"
        Me.RichEditControl.Size = New System.Drawing.Size(927, 669)
        Me.RichEditControl.SpellChecker = Me.SpellChecker1
        Me.SpellChecker1.SetSpellCheckerOptions(Me.RichEditControl, OptionsSpelling1)
        Me.RichEditControl.TabIndex = 0
        Me.RichEditControl.Unit = DevExpress.Office.DocumentUnit.Centimeter
        '
        'SpellChecker1
        '
        Me.SpellChecker1.Culture = New System.Globalization.CultureInfo("en-US")
        Me.SpellChecker1.ParentContainer = Nothing
        '
        'FontSizeIncreaseItem1
        '
        Me.FontSizeIncreaseItem1.Id = 41
        Me.FontSizeIncreaseItem1.Name = "FontSizeIncreaseItem1"
        '
        'FontSizeDecreaseItem1
        '
        Me.FontSizeDecreaseItem1.Id = 42
        Me.FontSizeDecreaseItem1.Name = "FontSizeDecreaseItem1"
        '
        'BarButtonGroup4
        '
        Me.BarButtonGroup4.Id = 20
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontBoldItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontItalicItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontDoubleUnderlineItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontStrikeoutItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontDoubleStrikeoutItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontSuperscriptItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ToggleFontSubscriptItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "{433DA7F0-03E2-4650-9DB5-66DD92D16E39}"
        '
        'ToggleFontBoldItem1
        '
        Me.ToggleFontBoldItem1.Id = 43
        Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
        '
        'ToggleFontItalicItem1
        '
        Me.ToggleFontItalicItem1.Id = 44
        Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
        '
        'ToggleFontUnderlineItem1
        '
        Me.ToggleFontUnderlineItem1.Id = 45
        Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
        '
        'ToggleFontDoubleUnderlineItem1
        '
        Me.ToggleFontDoubleUnderlineItem1.Id = 46
        Me.ToggleFontDoubleUnderlineItem1.Name = "ToggleFontDoubleUnderlineItem1"
        '
        'ToggleFontStrikeoutItem1
        '
        Me.ToggleFontStrikeoutItem1.Id = 47
        Me.ToggleFontStrikeoutItem1.Name = "ToggleFontStrikeoutItem1"
        '
        'ToggleFontDoubleStrikeoutItem1
        '
        Me.ToggleFontDoubleStrikeoutItem1.Id = 48
        Me.ToggleFontDoubleStrikeoutItem1.Name = "ToggleFontDoubleStrikeoutItem1"
        '
        'ToggleFontSuperscriptItem1
        '
        Me.ToggleFontSuperscriptItem1.Id = 49
        Me.ToggleFontSuperscriptItem1.Name = "ToggleFontSuperscriptItem1"
        '
        'ToggleFontSubscriptItem1
        '
        Me.ToggleFontSubscriptItem1.Id = 50
        Me.ToggleFontSubscriptItem1.Name = "ToggleFontSubscriptItem1"
        '
        'BarButtonGroup5
        '
        Me.BarButtonGroup5.Id = 21
        Me.BarButtonGroup5.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.BarButtonGroup5.ItemLinks.Add(Me.ChangeFontBackColorItem1)
        Me.BarButtonGroup5.Name = "BarButtonGroup5"
        Me.BarButtonGroup5.Tag = "{DF8C5334-EDE3-47c9-A42C-FE9A9247E180}"
        '
        'ChangeFontColorItem1
        '
        Me.ChangeFontColorItem1.Id = 51
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        '
        'ChangeFontBackColorItem1
        '
        Me.ChangeFontBackColorItem1.Id = 52
        Me.ChangeFontBackColorItem1.Name = "ChangeFontBackColorItem1"
        '
        'ChangeTextCaseItem1
        '
        Me.ChangeTextCaseItem1.Id = 53
        Me.ChangeTextCaseItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextUpperCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextLowerCaseItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTextCaseItem1)})
        Me.ChangeTextCaseItem1.Name = "ChangeTextCaseItem1"
        '
        'MakeTextUpperCaseItem1
        '
        Me.MakeTextUpperCaseItem1.Id = 54
        Me.MakeTextUpperCaseItem1.Name = "MakeTextUpperCaseItem1"
        '
        'MakeTextLowerCaseItem1
        '
        Me.MakeTextLowerCaseItem1.Id = 55
        Me.MakeTextLowerCaseItem1.Name = "MakeTextLowerCaseItem1"
        '
        'ToggleTextCaseItem1
        '
        Me.ToggleTextCaseItem1.Id = 56
        Me.ToggleTextCaseItem1.Name = "ToggleTextCaseItem1"
        '
        'ClearFormattingItem1
        '
        Me.ClearFormattingItem1.Id = 57
        Me.ClearFormattingItem1.Name = "ClearFormattingItem1"
        '
        'BarButtonGroup6
        '
        Me.BarButtonGroup6.Id = 22
        '
        'TemplateEditorDX
        '
        CType(Me.clItemTypeContainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clKeyContainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clValueContainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCheckAsYouType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFloatingObjectOutlineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoLabelTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceShowLabelBorders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
