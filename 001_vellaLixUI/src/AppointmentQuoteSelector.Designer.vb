Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentQuoteSelector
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
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.grdInvoices = New DevExpress.XtraGrid.GridControl()
        Me.gvQuotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ddItems = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ItemsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ddCurrencyTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ddAppointmentDate = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SelectCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colInvoiceItemGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AppointmentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.btnLinkToQuote = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdAppointmentDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvAppointmentDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddGLGUID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpLayoutClientInvoice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AppointmentDetailsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ConToInvLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdAppointmentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppointmentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdInvoices
        '
        Me.grdInvoices.EmbeddedNavigator.Buttons.Append.Hint = "Add Item"
        Me.grdInvoices.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdInvoices.EmbeddedNavigator.Buttons.Remove.Hint = "Remove Item"
        Me.grdInvoices.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.grdInvoices.Location = New System.Drawing.Point(12, 127)
        Me.grdInvoices.MainView = Me.gvQuotes
        Me.grdInvoices.Name = "grdInvoices"
        Me.grdInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItems, Me.ddCurrencyTextEdit, Me.ddAppointmentDate, Me.SelectCheckEdit})
        Me.grdInvoices.Size = New System.Drawing.Size(776, 437)
        Me.grdInvoices.TabIndex = 29
        Me.grdInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvQuotes})
        '
        'gvQuotes
        '
        Me.gvQuotes.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvQuotes.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
        Me.gvQuotes.Appearance.ViewCaption.Options.UseFont = True
        Me.gvQuotes.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvQuotes.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.gvQuotes.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvQuotes.GridControl = Me.grdInvoices
        Me.gvQuotes.Name = "gvQuotes"
        Me.gvQuotes.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvQuotes.ViewCaption = "Quote(s) Details"
        '
        'ddItems
        '
        Me.ddItems.AutoHeight = False
        Me.ddItems.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddItems.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemGUID", "ItemGUID", 52, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemDescription", "ItemDescription", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemLongDescription", "ItemLongDescription", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GSTApplicable", "GSTApplicable", 73, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsConsultationType", "IsConsultationType", 99, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsSaleable", "IsSaleable", 55, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddItems.DataSource = Me.ItemsBindingSource
        Me.ddItems.DisplayMember = "ItemDescription"
        Me.ddItems.Name = "ddItems"
        Me.ddItems.NullText = ""
        Me.ddItems.PopupWidth = 350
        Me.ddItems.ShowHeader = False
        Me.ddItems.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ddItems.ValueMember = "ItemGUID"
        '
        'ddCurrencyTextEdit
        '
        Me.ddCurrencyTextEdit.AutoHeight = False
        Me.ddCurrencyTextEdit.DisplayFormat.FormatString = "c"
        Me.ddCurrencyTextEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ddCurrencyTextEdit.Mask.EditMask = "c"
        Me.ddCurrencyTextEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ddCurrencyTextEdit.Name = "ddCurrencyTextEdit"
        '
        'ddAppointmentDate
        '
        Me.ddAppointmentDate.AutoHeight = False
        Me.ddAppointmentDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, False)})
        Me.ddAppointmentDate.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentGUID", "AppointmentGUID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentStartTime", "AppointmentStartTime", 20, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddAppointmentDate.DisplayFormat.FormatString = "d"
        Me.ddAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ddAppointmentDate.DisplayMember = "AppointmentStartTime"
        Me.ddAppointmentDate.Name = "ddAppointmentDate"
        Me.ddAppointmentDate.NullText = "N/A"
        Me.ddAppointmentDate.ValueMember = "AppointmentGUID"
        '
        'SelectCheckEdit
        '
        Me.SelectCheckEdit.AutoHeight = False
        Me.SelectCheckEdit.Name = "SelectCheckEdit"
        '
        'colInvoiceItemGLGUID
        '
        Me.colInvoiceItemGLGUID.Caption = "InvoiceItemGLGUID"
        Me.colInvoiceItemGLGUID.FieldName = "InvoicesItems.GLGUID"
        Me.colInvoiceItemGLGUID.Name = "colInvoiceItemGLGUID"
        Me.colInvoiceItemGLGUID.OptionsColumn.ReadOnly = True
        Me.colInvoiceItemGLGUID.Visible = True
        Me.colInvoiceItemGLGUID.VisibleIndex = 0
        '
        'colItemOrder
        '
        Me.colItemOrder.Caption = "#"
        Me.colItemOrder.FieldName = "InvoicesItems.ItemOrder"
        Me.colItemOrder.Name = "colItemOrder"
        Me.colItemOrder.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colItemOrder.Visible = True
        Me.colItemOrder.VisibleIndex = 1
        '
        'colInvoiceItemGUID
        '
        Me.colInvoiceItemGUID.Caption = "InvoiceItemGUID"
        Me.colInvoiceItemGUID.FieldName = "InvoicesItems.InvoiceItemGuid"
        Me.colInvoiceItemGUID.Name = "colInvoiceItemGUID"
        '
        'colInvoiceItemCode
        '
        Me.colInvoiceItemCode.Caption = "Code"
        Me.colInvoiceItemCode.FieldName = "InvoicesItems.InvoiceItemCode"
        Me.colInvoiceItemCode.Name = "colInvoiceItemCode"
        Me.colInvoiceItemCode.Visible = True
        Me.colInvoiceItemCode.VisibleIndex = 2
        '
        'colInvoiceItemDescription
        '
        Me.colInvoiceItemDescription.Caption = "Item"
        Me.colInvoiceItemDescription.FieldName = "InvoicesItems.InvoiceItemDescription"
        Me.colInvoiceItemDescription.Name = "colInvoiceItemDescription"
        Me.colInvoiceItemDescription.Visible = True
        Me.colInvoiceItemDescription.VisibleIndex = 3
        '
        'colInvoiceItemSellPrice
        '
        Me.colInvoiceItemSellPrice.Caption = "Item Price"
        Me.colInvoiceItemSellPrice.ColumnEdit = Me.ddCurrencyTextEdit
        Me.colInvoiceItemSellPrice.DisplayFormat.FormatString = "c"
        Me.colInvoiceItemSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceItemSellPrice.FieldName = "InvoicesItems.InvoiceItemSellPrice"
        Me.colInvoiceItemSellPrice.Name = "colInvoiceItemSellPrice"
        Me.colInvoiceItemSellPrice.ToolTip = "Price per Item"
        Me.colInvoiceItemSellPrice.Visible = True
        Me.colInvoiceItemSellPrice.VisibleIndex = 4
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 31)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Nothing
        Me.TabbedControlGroup1.SelectedTabPageIndex = -1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(670, 295)
        '
        'btnLinkToQuote
        '
        Me.btnLinkToQuote.Image = Global.My.Resources.Resources.save_16x16
        Me.btnLinkToQuote.Location = New System.Drawing.Point(519, 579)
        Me.btnLinkToQuote.Name = "btnLinkToQuote"
        Me.btnLinkToQuote.Size = New System.Drawing.Size(140, 22)
        Me.btnLinkToQuote.StyleController = Me.LayoutControl1
        Me.btnLinkToQuote.TabIndex = 84
        Me.btnLinkToQuote.Text = "Link to Quote"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdAppointmentDetails)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.grdInvoices)
        Me.LayoutControl1.Controls.Add(Me.btnLinkToQuote)
        Me.LayoutControl1.CustomizationMode = DevExpress.XtraLayout.CustomizationModes.Quick
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.LayoutVersion = "5.1"
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(9)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(100, 100, 250, 350)
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(9)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(800, 613)
        Me.LayoutControl1.TabIndex = 58
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdAppointmentDetails
        '
        Me.grdAppointmentDetails.DataSource = Me.AppointmentBindingSource
        Me.grdAppointmentDetails.Location = New System.Drawing.Point(12, 17)
        Me.grdAppointmentDetails.MainView = Me.gvAppointmentDetails
        Me.grdAppointmentDetails.Name = "grdAppointmentDetails"
        Me.grdAppointmentDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddGLGUID})
        Me.grdAppointmentDetails.ShowOnlyPredefinedDetails = True
        Me.grdAppointmentDetails.Size = New System.Drawing.Size(776, 83)
        Me.grdAppointmentDetails.TabIndex = 73
        Me.grdAppointmentDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointmentDetails})
        '
        'gvAppointmentDetails
        '
        Me.gvAppointmentDetails.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
        Me.gvAppointmentDetails.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvAppointmentDetails.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.gvAppointmentDetails.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvAppointmentDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentGUID, Me.colAppointmentDate, Me.colItemCode, Me.colItemDescription, Me.colPractioner})
        Me.gvAppointmentDetails.CustomizationFormBounds = New System.Drawing.Rectangle(820, 472, 216, 183)
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 1
        GridFormatRule3.Rule = FormatConditionRuleValue1
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = 3
        GridFormatRule1.Rule = FormatConditionRuleValue2
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 4
        GridFormatRule4.Rule = FormatConditionRuleValue3
        GridFormatRule6.ApplyToRow = True
        GridFormatRule6.Name = "Format3"
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.PredefinedName = "Red Fill"
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule6.Rule = FormatConditionRuleValue4
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = -1
        GridFormatRule5.Rule = FormatConditionRuleValue5
        Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule3)
        Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule1)
        Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule4)
        Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule6)
        Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule5)
        Me.gvAppointmentDetails.GridControl = Me.grdAppointmentDetails
        Me.gvAppointmentDetails.Name = "gvAppointmentDetails"
        Me.gvAppointmentDetails.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvAppointmentDetails.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvAppointmentDetails.OptionsEditForm.EditFormColumnCount = 1
        Me.gvAppointmentDetails.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAppointmentDetails.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvAppointmentDetails.OptionsView.ShowGroupPanel = False
        Me.gvAppointmentDetails.OptionsView.ShowViewCaption = True
        Me.gvAppointmentDetails.ViewCaption = "Appointment"
        '
        'colAppointmentGUID
        '
        Me.colAppointmentGUID.Caption = "AppointmentGUID"
        Me.colAppointmentGUID.FieldName = "AppointmentGUID"
        Me.colAppointmentGUID.Name = "colAppointmentGUID"
        '
        'colAppointmentDate
        '
        Me.colAppointmentDate.Caption = "Appointment Date"
        Me.colAppointmentDate.DisplayFormat.FormatString = "d"
        Me.colAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppointmentDate.FieldName = "AppointmentDate"
        Me.colAppointmentDate.Name = "colAppointmentDate"
        Me.colAppointmentDate.OptionsColumn.AllowEdit = False
        Me.colAppointmentDate.OptionsColumn.ReadOnly = True
        Me.colAppointmentDate.Visible = True
        Me.colAppointmentDate.VisibleIndex = 0
        Me.colAppointmentDate.Width = 147
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "Item Code"
        Me.colItemCode.FieldName = "AppointmentItemGUID.ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.OptionsColumn.ReadOnly = True
        Me.colItemCode.Visible = True
        Me.colItemCode.VisibleIndex = 1
        Me.colItemCode.Width = 82
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Item Description"
        Me.colItemDescription.FieldName = "AppointmentItemGUID.ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.OptionsColumn.ReadOnly = True
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 2
        Me.colItemDescription.Width = 296
        '
        'colPractioner
        '
        Me.colPractioner.Caption = "Practitioner"
        Me.colPractioner.FieldName = "PractitionerID"
        Me.colPractioner.Name = "colPractioner"
        Me.colPractioner.OptionsColumn.ReadOnly = True
        Me.colPractioner.Visible = True
        Me.colPractioner.VisibleIndex = 3
        Me.colPractioner.Width = 152
        '
        'ddGLGUID
        '
        Me.ddGLGUID.AutoHeight = False
        Me.ddGLGUID.Name = "ddGLGUID"
        '
        'btnClose
        '
        Me.btnClose.Image = Global.My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(663, 579)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(125, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 67
        Me.btnClose.Text = "&Close"
        Me.btnClose.ToolTip = "Close Invoice Screen"
        Me.btnClose.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.grpLayoutClientInvoice, Me.EmptySpaceItem7, Me.ConToInvLayoutControlItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 613)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.AllowHide = False
        Me.LayoutControlItem30.Control = Me.btnClose
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(651, 567)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.ShowInCustomizationForm = False
        Me.LayoutControlItem30.Size = New System.Drawing.Size(129, 26)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'grpLayoutClientInvoice
        '
        Me.grpLayoutClientInvoice.AppearanceTabPage.Header.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.CustomizationFormText = "LayoutControlGroup7"
        Me.grpLayoutClientInvoice.GroupBordersVisible = False
        Me.grpLayoutClientInvoice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AppointmentDetailsLayoutItem, Me.SplitterItem1, Me.SplitterItem2, Me.LayoutControlItem16, Me.EmptySpaceItem1})
        Me.grpLayoutClientInvoice.Location = New System.Drawing.Point(0, 0)
        Me.grpLayoutClientInvoice.Name = "grpLayoutClientInvoice"
        Me.grpLayoutClientInvoice.OptionsItemText.TextToControlDistance = 5
        Me.grpLayoutClientInvoice.Size = New System.Drawing.Size(780, 567)
        Me.grpLayoutClientInvoice.Text = "Client Invoice"
        Me.grpLayoutClientInvoice.TextVisible = False
        '
        'AppointmentDetailsLayoutItem
        '
        Me.AppointmentDetailsLayoutItem.Control = Me.grdAppointmentDetails
        Me.AppointmentDetailsLayoutItem.CustomizationFormText = "Payment Details"
        Me.AppointmentDetailsLayoutItem.Location = New System.Drawing.Point(0, 5)
        Me.AppointmentDetailsLayoutItem.Name = "AppointmentDetailsLayoutItem"
        Me.AppointmentDetailsLayoutItem.Size = New System.Drawing.Size(780, 87)
        Me.AppointmentDetailsLayoutItem.Text = "Appointment Details"
        Me.AppointmentDetailsLayoutItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.AppointmentDetailsLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AppointmentDetailsLayoutItem.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(780, 5)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 92)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(780, 5)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AllowHide = False
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem16.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem16.Control = Me.grdInvoices
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 97)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.ShowInCustomizationForm = False
        Me.LayoutControlItem16.Size = New System.Drawing.Size(780, 459)
        Me.LayoutControlItem16.Text = "Quote(s) Details"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 556)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(780, 11)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 567)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(507, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'ConToInvLayoutControlItem
        '
        Me.ConToInvLayoutControlItem.Control = Me.btnLinkToQuote
        Me.ConToInvLayoutControlItem.Location = New System.Drawing.Point(507, 567)
        Me.ConToInvLayoutControlItem.Name = "ConToInvLayoutControlItem"
        Me.ConToInvLayoutControlItem.Size = New System.Drawing.Size(144, 26)
        Me.ConToInvLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConToInvLayoutControlItem.TextVisible = False
        '
        'AppointmentQuoteSelector
        '
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(800, 613)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "AppointmentQuoteSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Quote to link with appointment"
        CType(Me.grdInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdAppointmentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointmentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents AppointmentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnLinkToQuote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdAppointmentDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointmentDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddGLGUID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents colInvoiceItemGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCurrencyTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gvQuotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddItems As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddAppointmentDate As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SelectCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpLayoutClientInvoice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AppointmentDetailsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ConToInvLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
