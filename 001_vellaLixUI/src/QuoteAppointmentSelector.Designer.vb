Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuoteAppointmentSelector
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
    Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Me.InvoicesItemsBindingSource = New System.Windows.Forms.BindingSource()
    Me.ItemsBindingSource = New System.Windows.Forms.BindingSource()
    Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
    Me.grdAppointmentDetails = New DevExpress.XtraGrid.GridControl()
    Me.gvAppointmentDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colAppointmentItem = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddPaymentType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colPractioner = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colSelected = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.SelectCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    Me.btnPrintPayment = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
    Me.ddPaymentNoLink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
    Me.btnRemovePayment = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
    Me.ddGLGUID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
    Me.InvoiceIDTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.grdInvoiceItems = New DevExpress.XtraGrid.GridControl()
    Me.gvInvoiceItems = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colItemOrder = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddItems = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colInvoiceItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddCurrencyTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    Me.colItemDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemNettPrice = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemTotal = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemSellPriceTotal = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemDiscountTotal = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colItemGSTAmountTotal = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemAppointmentID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colConsultationTypeColour = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colInvoiceItemAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddAppointmentDate = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colItemSellPriceLessDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.btnRemove = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
    Me.btnConvertToInvoice = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.grpLayoutClientInvoice = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.AppointmentDetailsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
    Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
    Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.ConToInvLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
    Me.btnLinkToBooking = New DevExpress.XtraEditors.SimpleButton()
    Me.lciLinkToBooking = New DevExpress.XtraLayout.LayoutControlItem()
    CType(Me.InvoicesItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl1.SuspendLayout()
    CType(Me.grdAppointmentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gvAppointmentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnPrintPayment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddPaymentNoLink, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnRemovePayment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.InvoiceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gvInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddItems, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.AppointmentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciLinkToBooking, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl1
    '
    Me.LayoutControl1.Controls.Add(Me.grdAppointmentDetails)
    Me.LayoutControl1.Controls.Add(Me.btnClose)
    Me.LayoutControl1.Controls.Add(Me.InvoiceIDTextEdit)
    Me.LayoutControl1.Controls.Add(Me.grdInvoiceItems)
    Me.LayoutControl1.Controls.Add(Me.btnConvertToInvoice)
    Me.LayoutControl1.Controls.Add(Me.btnLinkToBooking)
    Me.LayoutControl1.CustomizationMode = CType(1, DevExpress.XtraLayout.CustomizationModes)
    Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl1.LayoutVersion = "5.1"
    Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(9)
    Me.LayoutControl1.Name = "LayoutControl1"
    Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(100, 100, 250, 350))
    Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(9)
    Me.LayoutControl1.Root = Me.LayoutControlGroup1
    Me.LayoutControl1.Size = New System.Drawing.Size(759, 521)
    Me.LayoutControl1.TabIndex = 58
    Me.LayoutControl1.Text = "LayoutControl1"
    '
    'grdAppointmentDetails
    '
    Me.grdAppointmentDetails.Location = New System.Drawing.Point(15, 196)
    Me.grdAppointmentDetails.MainView = Me.gvAppointmentDetails
    Me.grdAppointmentDetails.Name = "grdAppointmentDetails"
    Me.grdAppointmentDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddPaymentType, Me.btnPrintPayment, Me.ddPaymentNoLink, Me.btnRemovePayment, Me.ddGLGUID, Me.SelectCheckEdit})
    Me.grdAppointmentDetails.ShowOnlyPredefinedDetails = True
    Me.grdAppointmentDetails.Size = New System.Drawing.Size(729, 260)
    Me.grdAppointmentDetails.TabIndex = 73
    Me.grdAppointmentDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointmentDetails})
    '
    'gvAppointmentDetails
    '
    Me.gvAppointmentDetails.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.gvAppointmentDetails.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
    Me.gvAppointmentDetails.Appearance.ViewCaption.Options.UseFont = True
    Me.gvAppointmentDetails.Appearance.ViewCaption.Options.UseForeColor = True
    Me.gvAppointmentDetails.Appearance.ViewCaption.Options.UseTextOptions = True
    Me.gvAppointmentDetails.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.gvAppointmentDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentGUID, Me.colAppointmentDate, Me.colAppointmentItem, Me.colItemCode, Me.colItemDescription, Me.colPractioner, Me.colSelected})
    Me.gvAppointmentDetails.CustomizationFormBounds = New System.Drawing.Rectangle(820, 472, 216, 183)
    GridFormatRule1.ApplyToRow = True
    GridFormatRule1.Name = "Format0"
    FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
    FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
    FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
    FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue1.Value1 = 1
    GridFormatRule1.Rule = FormatConditionRuleValue1
    GridFormatRule2.ApplyToRow = True
    GridFormatRule2.Name = "Format1"
    FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Black
    FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
    FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
    FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue2.Value1 = 3
    GridFormatRule2.Rule = FormatConditionRuleValue2
    GridFormatRule3.ApplyToRow = True
    GridFormatRule3.Name = "Format2"
    FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Black
    FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
    FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
    FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue3.Value1 = 4
    GridFormatRule3.Rule = FormatConditionRuleValue3
    GridFormatRule4.ApplyToRow = True
    GridFormatRule4.Name = "Format3"
    FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue4.PredefinedName = "Red Fill"
    FormatConditionRuleValue4.Value1 = True
    GridFormatRule4.Rule = FormatConditionRuleValue4
    GridFormatRule5.ApplyToRow = True
    GridFormatRule5.Name = "Format4"
    FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
    FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
    FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
    FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue5.Value1 = -1
    GridFormatRule5.Rule = FormatConditionRuleValue5
    Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule1)
    Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule2)
    Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule3)
    Me.gvAppointmentDetails.FormatRules.Add(GridFormatRule4)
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
    Me.gvAppointmentDetails.ViewCaption = "Appointment(s) Details"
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
    Me.colAppointmentDate.VisibleIndex = 1
    Me.colAppointmentDate.Width = 147
    '
    'colAppointmentItem
    '
    Me.colAppointmentItem.Caption = "AppointmentItem"
    Me.colAppointmentItem.ColumnEdit = Me.ddPaymentType
    Me.colAppointmentItem.FieldName = "ItemGUID"
    Me.colAppointmentItem.Name = "colAppointmentItem"
    Me.colAppointmentItem.OptionsColumn.AllowEdit = False
    '
    'ddPaymentType
    '
    Me.ddPaymentType.AutoHeight = False
    Me.ddPaymentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
    Me.ddPaymentType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "Name2", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "Name1", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
    Me.ddPaymentType.Name = "ddPaymentType"
    Me.ddPaymentType.NullText = ""
    Me.ddPaymentType.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    '
    'colItemCode
    '
    Me.colItemCode.Caption = "Item Code"
    Me.colItemCode.FieldName = "ItemCode"
    Me.colItemCode.Name = "colItemCode"
    Me.colItemCode.OptionsColumn.ReadOnly = True
    Me.colItemCode.Visible = True
    Me.colItemCode.VisibleIndex = 2
    Me.colItemCode.Width = 82
    '
    'colItemDescription
    '
    Me.colItemDescription.Caption = "Item Description"
    Me.colItemDescription.FieldName = "ItemDescription"
    Me.colItemDescription.Name = "colItemDescription"
    Me.colItemDescription.OptionsColumn.ReadOnly = True
    Me.colItemDescription.Visible = True
    Me.colItemDescription.VisibleIndex = 3
    Me.colItemDescription.Width = 296
    '
    'colPractioner
    '
    Me.colPractioner.Caption = "Practitioner"
    Me.colPractioner.FieldName = "PractitionerFullName"
    Me.colPractioner.Name = "colPractioner"
    Me.colPractioner.OptionsColumn.ReadOnly = True
    Me.colPractioner.Visible = True
    Me.colPractioner.VisibleIndex = 4
    Me.colPractioner.Width = 152
    '
    'colSelected
    '
    Me.colSelected.Caption = "Select"
    Me.colSelected.ColumnEdit = Me.SelectCheckEdit
    Me.colSelected.FieldName = "Selected"
    Me.colSelected.Name = "colSelected"
    Me.colSelected.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
    Me.colSelected.Visible = True
    Me.colSelected.VisibleIndex = 0
    Me.colSelected.Width = 40
    '
    'SelectCheckEdit
    '
    Me.SelectCheckEdit.AutoHeight = False
    Me.SelectCheckEdit.Name = "SelectCheckEdit"
    '
    'btnPrintPayment
    '
    Me.btnPrintPayment.AutoHeight = False
    Me.btnPrintPayment.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Global.My.Resources.Resources.printer_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
    Me.btnPrintPayment.Name = "btnPrintPayment"
    Me.btnPrintPayment.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    '
    'ddPaymentNoLink
    '
    Me.ddPaymentNoLink.Appearance.Options.UseTextOptions = True
    Me.ddPaymentNoLink.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.ddPaymentNoLink.AutoHeight = False
    Me.ddPaymentNoLink.Name = "ddPaymentNoLink"
    Me.ddPaymentNoLink.SingleClick = True
    '
    'btnRemovePayment
    '
    Me.btnRemovePayment.AutoHeight = False
    Me.btnRemovePayment.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
    Me.btnRemovePayment.Name = "btnRemovePayment"
    Me.btnRemovePayment.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    '
    'ddGLGUID
    '
    Me.ddGLGUID.AutoHeight = False
    Me.ddGLGUID.Name = "ddGLGUID"
    '
    'btnClose
    '
    Me.btnClose.Image = Global.My.Resources.Resources.close_16
    Me.btnClose.Location = New System.Drawing.Point(674, 479)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(70, 27)
    Me.btnClose.StyleController = Me.LayoutControl1
    Me.btnClose.TabIndex = 67
    Me.btnClose.Text = "&Close"
    Me.btnClose.ToolTip = "Close Invoice Screen"
    Me.btnClose.ToolTipIconType = CType(5, DevExpress.Utils.ToolTipIconType)
    '
    'InvoiceIDTextEdit
    '
    Me.InvoiceIDTextEdit.Location = New System.Drawing.Point(81, 15)
    Me.InvoiceIDTextEdit.Name = "InvoiceIDTextEdit"
    Me.InvoiceIDTextEdit.Properties.ReadOnly = True
    Me.InvoiceIDTextEdit.Size = New System.Drawing.Size(54, 22)
    Me.InvoiceIDTextEdit.StyleController = Me.LayoutControl1
    Me.InvoiceIDTextEdit.TabIndex = 32
    '
    'grdInvoiceItems
    '
    Me.grdInvoiceItems.DataSource = Me.InvoicesItemsBindingSource
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Append.Hint = "Add Item"
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Edit.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.EndEdit.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.First.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Last.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Next.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.NextPage.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Prev.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.PrevPage.Visible = False
    Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Remove.Hint = "Remove Item"
    Me.grdInvoiceItems.EmbeddedNavigator.TextLocation = CType(0, DevExpress.XtraEditors.NavigatorButtonsTextLocation)
    Me.grdInvoiceItems.Location = New System.Drawing.Point(15, 39)
    Me.grdInvoiceItems.MainView = Me.gvInvoiceItems
    Me.grdInvoiceItems.Name = "grdInvoiceItems"
    Me.grdInvoiceItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItems, Me.ddCurrencyTextEdit, Me.ddAppointmentDate, Me.btnRemove})
    Me.grdInvoiceItems.ShowOnlyPredefinedDetails = True
    Me.grdInvoiceItems.Size = New System.Drawing.Size(729, 145)
    Me.grdInvoiceItems.TabIndex = 29
    Me.grdInvoiceItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInvoiceItems})
    '
    'gvInvoiceItems
    '
    Me.gvInvoiceItems.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
    Me.gvInvoiceItems.Appearance.ViewCaption.Options.UseForeColor = True
    Me.gvInvoiceItems.Appearance.ViewCaption.Options.UseTextOptions = True
    Me.gvInvoiceItems.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.gvInvoiceItems.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemOrder, Me.colInvoiceID, Me.colInvoiceItemGUID, Me.colInvoiceItemCode, Me.colItemGUID, Me.colInvoiceItemDescription, Me.colInvoiceItemSellPrice, Me.colItemDiscount, Me.colItemGSTAmount, Me.colItemNettPrice, Me.colItemQuantity, Me.colItemTotal, Me.colInvoiceItemSellPriceTotal, Me.colItemDiscountTotal, Me.colItemGSTAmountTotal, Me.colInvoiceItemAppointmentID, Me.colConsultationTypeColour, Me.colInvoiceItemAppointmentGUID, Me.colItemSellPriceLessDiscount})
    Me.gvInvoiceItems.GridControl = Me.grdInvoiceItems
    Me.gvInvoiceItems.Name = "gvInvoiceItems"
    Me.gvInvoiceItems.OptionsCustomization.AllowColumnMoving = False
    Me.gvInvoiceItems.OptionsCustomization.AllowSort = False
    Me.gvInvoiceItems.OptionsMenu.EnableColumnMenu = False
    Me.gvInvoiceItems.OptionsView.EnableAppearanceEvenRow = True
    Me.gvInvoiceItems.OptionsView.EnableAppearanceOddRow = True
    Me.gvInvoiceItems.OptionsView.ShowGroupPanel = False
    Me.gvInvoiceItems.OptionsView.ShowViewCaption = True
    Me.gvInvoiceItems.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colItemOrder, DevExpress.Data.ColumnSortOrder.Ascending)})
    Me.gvInvoiceItems.ViewCaption = "Quote"
    '
    'colItemOrder
    '
    Me.colItemOrder.Caption = "#"
    Me.colItemOrder.FieldName = "ItemOrder"
    Me.colItemOrder.Name = "colItemOrder"
    Me.colItemOrder.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
    Me.colItemOrder.Visible = True
    Me.colItemOrder.VisibleIndex = 0
    '
    'colInvoiceID
    '
    Me.colInvoiceID.Caption = "InvoiceID"
    Me.colInvoiceID.FieldName = "InvoiceGUID"
    Me.colInvoiceID.Name = "colInvoiceID"
    '
    'colInvoiceItemGUID
    '
    Me.colInvoiceItemGUID.Caption = "InvoiceItemGUID"
    Me.colInvoiceItemGUID.FieldName = "InvoiceItemGUID"
    Me.colInvoiceItemGUID.Name = "colInvoiceItemGUID"
    '
    'colInvoiceItemCode
    '
    Me.colInvoiceItemCode.Caption = "Code"
    Me.colInvoiceItemCode.FieldName = "InvoiceItemCode"
    Me.colInvoiceItemCode.Name = "colInvoiceItemCode"
    Me.colInvoiceItemCode.Visible = True
    Me.colInvoiceItemCode.VisibleIndex = 1
    Me.colInvoiceItemCode.Width = 77
    '
    'colItemGUID
    '
    Me.colItemGUID.Caption = "Item"
    Me.colItemGUID.ColumnEdit = Me.ddItems
    Me.colItemGUID.FieldName = "ItemGUID"
    Me.colItemGUID.Name = "colItemGUID"
    Me.colItemGUID.Width = 143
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
    'colInvoiceItemDescription
    '
    Me.colInvoiceItemDescription.Caption = "Item"
    Me.colInvoiceItemDescription.FieldName = "InvoiceItemDescription"
    Me.colInvoiceItemDescription.Name = "colInvoiceItemDescription"
    Me.colInvoiceItemDescription.Visible = True
    Me.colInvoiceItemDescription.VisibleIndex = 2
    '
    'colInvoiceItemSellPrice
    '
    Me.colInvoiceItemSellPrice.Caption = "Item Price"
    Me.colInvoiceItemSellPrice.ColumnEdit = Me.ddCurrencyTextEdit
    Me.colInvoiceItemSellPrice.DisplayFormat.FormatString = "c"
    Me.colInvoiceItemSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colInvoiceItemSellPrice.FieldName = "InvoiceItemSellPrice"
    Me.colInvoiceItemSellPrice.Name = "colInvoiceItemSellPrice"
    Me.colInvoiceItemSellPrice.OptionsColumn.AllowEdit = False
    Me.colInvoiceItemSellPrice.ToolTip = "Price per Item"
    Me.colInvoiceItemSellPrice.Visible = True
    Me.colInvoiceItemSellPrice.VisibleIndex = 4
    Me.colInvoiceItemSellPrice.Width = 73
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
    'colItemDiscount
    '
    Me.colItemDiscount.Caption = "Discount"
    Me.colItemDiscount.ColumnEdit = Me.ddCurrencyTextEdit
    Me.colItemDiscount.DisplayFormat.FormatString = "c"
    Me.colItemDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colItemDiscount.FieldName = "ItemDiscount"
    Me.colItemDiscount.Name = "colItemDiscount"
    Me.colItemDiscount.ToolTip = "Discount per Item"
    Me.colItemDiscount.Visible = True
    Me.colItemDiscount.VisibleIndex = 5
    Me.colItemDiscount.Width = 74
    '
    'colItemGSTAmount
    '
    Me.colItemGSTAmount.Caption = "GST"
    Me.colItemGSTAmount.ColumnEdit = Me.ddCurrencyTextEdit
    Me.colItemGSTAmount.DisplayFormat.FormatString = "c"
    Me.colItemGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colItemGSTAmount.FieldName = "ItemGSTAmount"
    Me.colItemGSTAmount.Name = "colItemGSTAmount"
    Me.colItemGSTAmount.OptionsColumn.AllowEdit = False
    Me.colItemGSTAmount.ToolTip = "GST Per Item"
    Me.colItemGSTAmount.Visible = True
    Me.colItemGSTAmount.VisibleIndex = 6
    Me.colItemGSTAmount.Width = 68
    '
    'colItemNettPrice
    '
    Me.colItemNettPrice.Caption = "Nett Price"
    Me.colItemNettPrice.ColumnEdit = Me.ddCurrencyTextEdit
    Me.colItemNettPrice.DisplayFormat.FormatString = "c"
    Me.colItemNettPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colItemNettPrice.FieldName = "ItemNettPrice"
    Me.colItemNettPrice.Name = "colItemNettPrice"
    Me.colItemNettPrice.OptionsColumn.AllowEdit = False
    Me.colItemNettPrice.ToolTip = "Item Nett Price (in. Disc and GST)"
    Me.colItemNettPrice.Visible = True
    Me.colItemNettPrice.VisibleIndex = 7
    Me.colItemNettPrice.Width = 73
    '
    'colItemQuantity
    '
    Me.colItemQuantity.Caption = "Qty"
    Me.colItemQuantity.FieldName = "ItemQuantity"
    Me.colItemQuantity.Name = "colItemQuantity"
    Me.colItemQuantity.ToolTip = "Qty of Items"
    Me.colItemQuantity.Visible = True
    Me.colItemQuantity.VisibleIndex = 8
    Me.colItemQuantity.Width = 52
    '
    'colItemTotal
    '
    Me.colItemTotal.Caption = "Item Total"
    Me.colItemTotal.ColumnEdit = Me.ddCurrencyTextEdit
    Me.colItemTotal.DisplayFormat.FormatString = "c"
    Me.colItemTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.colItemTotal.FieldName = "ItemTotal"
    Me.colItemTotal.Name = "colItemTotal"
    Me.colItemTotal.OptionsColumn.AllowEdit = False
    Me.colItemTotal.ToolTip = "Item Total Price (Nett Price x Qty)"
    Me.colItemTotal.Visible = True
    Me.colItemTotal.VisibleIndex = 9
    Me.colItemTotal.Width = 78
    '
    'colInvoiceItemSellPriceTotal
    '
    Me.colInvoiceItemSellPriceTotal.Caption = "InvoiceItemSellPriceTotal"
    Me.colInvoiceItemSellPriceTotal.FieldName = "InvoiceItemSellPriceTotal"
    Me.colInvoiceItemSellPriceTotal.Name = "colInvoiceItemSellPriceTotal"
    '
    'colItemDiscountTotal
    '
    Me.colItemDiscountTotal.Caption = "ItemDiscountTotal"
    Me.colItemDiscountTotal.FieldName = "ItemDiscountTotal"
    Me.colItemDiscountTotal.Name = "colItemDiscountTotal"
    '
    'colItemGSTAmountTotal
    '
    Me.colItemGSTAmountTotal.Caption = "ItemGSTAmountTotal"
    Me.colItemGSTAmountTotal.FieldName = "ItemGSTAmountTotal"
    Me.colItemGSTAmountTotal.Name = "colItemGSTAmountTotal"
    '
    'colInvoiceItemAppointmentID
    '
    Me.colInvoiceItemAppointmentID.Caption = "InvoiceItemAppointmentID"
    Me.colInvoiceItemAppointmentID.FieldName = "InvoiceItemAppointmentID"
    Me.colInvoiceItemAppointmentID.Name = "colInvoiceItemAppointmentID"
    '
    'colConsultationTypeColour
    '
    Me.colConsultationTypeColour.Caption = "ConsultationTypeColour"
    Me.colConsultationTypeColour.FieldName = "ConsultationTypeColour"
    Me.colConsultationTypeColour.Name = "colConsultationTypeColour"
    '
    'colInvoiceItemAppointmentGUID
    '
    Me.colInvoiceItemAppointmentGUID.Caption = "Appt Date"
    Me.colInvoiceItemAppointmentGUID.ColumnEdit = Me.ddAppointmentDate
    Me.colInvoiceItemAppointmentGUID.DisplayFormat.FormatString = "d"
    Me.colInvoiceItemAppointmentGUID.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.colInvoiceItemAppointmentGUID.FieldName = "Appointment.AppointmentGUID"
    Me.colInvoiceItemAppointmentGUID.Name = "colInvoiceItemAppointmentGUID"
    Me.colInvoiceItemAppointmentGUID.OptionsColumn.AllowEdit = False
    Me.colInvoiceItemAppointmentGUID.Visible = True
    Me.colInvoiceItemAppointmentGUID.VisibleIndex = 3
    '
    'ddAppointmentDate
    '
    Me.ddAppointmentDate.AutoHeight = False
    Me.ddAppointmentDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, False)})
    Me.ddAppointmentDate.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentGUID", "AppointmentGUID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentStartTime", "AppointmentStartTime", 20, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default])})
    Me.ddAppointmentDate.DisplayFormat.FormatString = "d"
    Me.ddAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.ddAppointmentDate.DisplayMember = "AppointmentStartTime"
    Me.ddAppointmentDate.Name = "ddAppointmentDate"
    Me.ddAppointmentDate.NullText = "N/A"
    Me.ddAppointmentDate.ValueMember = "AppointmentGUID"
    '
    'colItemSellPriceLessDiscount
    '
    Me.colItemSellPriceLessDiscount.Caption = "ItemSellPriceLessDiscount"
    Me.colItemSellPriceLessDiscount.FieldName = "ItemSellPriceLessDiscount"
    Me.colItemSellPriceLessDiscount.Name = "colItemSellPriceLessDiscount"
    '
    'btnRemove
    '
    Me.btnRemove.AutoHeight = False
    Me.btnRemove.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
    Me.btnRemove.Name = "btnRemove"
    Me.btnRemove.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    '
    'btnConvertToInvoice
    '
    Me.btnConvertToInvoice.Image = Global.My.Resources.Resources.save_16x16
    Me.btnConvertToInvoice.Location = New System.Drawing.Point(535, 479)
    Me.btnConvertToInvoice.Name = "btnConvertToInvoice"
    Me.btnConvertToInvoice.Size = New System.Drawing.Size(133, 27)
    Me.btnConvertToInvoice.StyleController = Me.LayoutControl1
    Me.btnConvertToInvoice.TabIndex = 84
    Me.btnConvertToInvoice.Text = "Convert to Invoice"
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "Root"
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.grpLayoutClientInvoice, Me.EmptySpaceItem7, Me.ConToInvLayoutControlItem, Me.lciLinkToBooking})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(759, 521)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem30
    '
    Me.LayoutControlItem30.AllowHide = False
    Me.LayoutControlItem30.Control = Me.btnClose
    Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
    Me.LayoutControlItem30.Location = New System.Drawing.Point(659, 464)
    Me.LayoutControlItem30.Name = "LayoutControlItem30"
    Me.LayoutControlItem30.ShowInCustomizationForm = False
    Me.LayoutControlItem30.Size = New System.Drawing.Size(76, 33)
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
    Me.grpLayoutClientInvoice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.AppointmentDetailsLayoutItem, Me.SplitterItem1, Me.SplitterItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem1})
    Me.grpLayoutClientInvoice.Location = New System.Drawing.Point(0, 0)
    Me.grpLayoutClientInvoice.Name = "grpLayoutClientInvoice"
    Me.grpLayoutClientInvoice.OptionsItemText.TextToControlDistance = 5
    Me.grpLayoutClientInvoice.Size = New System.Drawing.Size(735, 464)
    Me.grpLayoutClientInvoice.Text = "Client Invoice"
    Me.grpLayoutClientInvoice.TextVisible = False
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.AllowHide = False
    Me.LayoutControlItem16.Control = Me.grdInvoiceItems
    Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
    Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.ShowInCustomizationForm = False
    Me.LayoutControlItem16.Size = New System.Drawing.Size(735, 151)
    Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem16.TextVisible = False
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.AllowHide = False
    Me.LayoutControlItem17.Control = Me.InvoiceIDTextEdit
    Me.LayoutControlItem17.CustomizationFormText = "Invoice ID:"
    Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(126, 24)
    Me.LayoutControlItem17.MinSize = New System.Drawing.Size(126, 24)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.ShowInCustomizationForm = False
    Me.LayoutControlItem17.Size = New System.Drawing.Size(126, 24)
    Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem17.Text = "Invoice ID:"
    Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem17.TextSize = New System.Drawing.Size(61, 16)
    Me.LayoutControlItem17.TextToControlDistance = 5
    '
    'AppointmentDetailsLayoutItem
    '
    Me.AppointmentDetailsLayoutItem.Control = Me.grdAppointmentDetails
    Me.AppointmentDetailsLayoutItem.CustomizationFormText = "Payment Details"
    Me.AppointmentDetailsLayoutItem.Location = New System.Drawing.Point(0, 181)
    Me.AppointmentDetailsLayoutItem.Name = "AppointmentDetailsLayoutItem"
    Me.AppointmentDetailsLayoutItem.Size = New System.Drawing.Size(735, 266)
    Me.AppointmentDetailsLayoutItem.Text = "Appointment Details"
    Me.AppointmentDetailsLayoutItem.TextLocation = DevExpress.Utils.Locations.Left
    Me.AppointmentDetailsLayoutItem.TextSize = New System.Drawing.Size(0, 0)
    Me.AppointmentDetailsLayoutItem.TextVisible = False
    '
    'SplitterItem1
    '
    Me.SplitterItem1.AllowHotTrack = True
    Me.SplitterItem1.Location = New System.Drawing.Point(0, 175)
    Me.SplitterItem1.Name = "SplitterItem1"
    Me.SplitterItem1.Size = New System.Drawing.Size(735, 6)
    '
    'SplitterItem2
    '
    Me.SplitterItem2.AllowHotTrack = True
    Me.SplitterItem2.Location = New System.Drawing.Point(0, 447)
    Me.SplitterItem2.Name = "SplitterItem2"
    Me.SplitterItem2.Size = New System.Drawing.Size(735, 6)
    '
    'EmptySpaceItem8
    '
    Me.EmptySpaceItem8.AllowHotTrack = False
    Me.EmptySpaceItem8.Location = New System.Drawing.Point(126, 0)
    Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Size = New System.Drawing.Size(609, 24)
    Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 453)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(735, 11)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.AllowHotTrack = False
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 464)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(364, 33)
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    '
    'ConToInvLayoutControlItem
    '
    Me.ConToInvLayoutControlItem.Control = Me.btnConvertToInvoice
    Me.ConToInvLayoutControlItem.Location = New System.Drawing.Point(520, 464)
    Me.ConToInvLayoutControlItem.Name = "ConToInvLayoutControlItem"
    Me.ConToInvLayoutControlItem.Size = New System.Drawing.Size(139, 33)
    Me.ConToInvLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
    Me.ConToInvLayoutControlItem.TextVisible = False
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
    'btnLinkToBooking
    '
    Me.btnLinkToBooking.Location = New System.Drawing.Point(379, 479)
    Me.btnLinkToBooking.Name = "btnLinkToBooking"
    Me.btnLinkToBooking.Size = New System.Drawing.Size(150, 27)
    Me.btnLinkToBooking.StyleController = Me.LayoutControl1
    Me.btnLinkToBooking.TabIndex = 85
    Me.btnLinkToBooking.Text = "Link To Booking"
    '
    'lciLinkToBooking
    '
    Me.lciLinkToBooking.Control = Me.btnLinkToBooking
    Me.lciLinkToBooking.Location = New System.Drawing.Point(364, 464)
    Me.lciLinkToBooking.Name = "lciLinkToBooking"
    Me.lciLinkToBooking.Size = New System.Drawing.Size(156, 33)
    Me.lciLinkToBooking.TextSize = New System.Drawing.Size(0, 0)
    Me.lciLinkToBooking.TextVisible = False
    '
    'QuoteAppointmentSelector
    '
    Me.AutoScroll = True
    Me.AutoSize = True
    Me.ClientSize = New System.Drawing.Size(759, 521)
    Me.Controls.Add(Me.LayoutControl1)
    Me.Name = "QuoteAppointmentSelector"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Select appointment to link"
    CType(Me.InvoicesItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl1.ResumeLayout(False)
    CType(Me.grdAppointmentDetails, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gvAppointmentDetails, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnPrintPayment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddPaymentNoLink, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnRemovePayment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.InvoiceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gvInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddItems, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.AppointmentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciLinkToBooking, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents InvoicesItemsBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents InvoiceIDTextEdit As DevExpress.XtraEditors.TextEdit
  Friend WithEvents grdInvoiceItems As DevExpress.XtraGrid.GridControl
  Friend WithEvents gvInvoiceItems As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents colInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colInvoiceItemGUID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddItems As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents colInvoiceItemSellPrice As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddCurrencyTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
  Friend WithEvents colItemDiscount As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemNettPrice As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemQuantity As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemTotal As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colInvoiceItemSellPriceTotal As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemDiscountTotal As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colItemGSTAmountTotal As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colInvoiceItemAppointmentID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents colInvoiceItemCode As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colInvoiceItemDescription As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colConsultationTypeColour As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
  Friend WithEvents colInvoiceItemAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddAppointmentDate As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents colItemSellPriceLessDiscount As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnRemove As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
  Friend WithEvents grpLayoutClientInvoice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdAppointmentDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointmentDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAppointmentItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddPaymentType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnPrintPayment As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents AppointmentDetailsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddPaymentNoLink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRemovePayment As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colItemOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents ddGLGUID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnConvertToInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConToInvLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SelectCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
  Friend WithEvents btnLinkToBooking As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents lciLinkToBooking As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
