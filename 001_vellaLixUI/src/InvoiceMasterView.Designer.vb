Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceMasterView
    Inherits DevExpress.XtraEditors.XtraUserControl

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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceMasterView))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colGLTransactionTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddTransactionType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colGLPaidByClientEntryTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.InvoiceMasterLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNewCredit = New DevExpress.XtraEditors.SimpleButton()
        Me.grdThirdPartyInvoices = New DevExpress.XtraGrid.GridControl()
        Me.gvThirdPartyInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTPGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTPGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InvoiceIDHyperLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colTPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddLCClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colTPInvoiceStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTPInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTPClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvLinkedClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLCClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGoToClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNewPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.OutstandingBalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.btnNewInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grdTransactions = New DevExpress.XtraGrid.GridControl()
        Me.gvTransactions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLinkedTransaction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddLinkedItems = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colGLTransactionDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLReferenceToClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoicePrinted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAmountPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdThirdPartyInvoicesLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grdThirdPartyInvoicesLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.XpServerCollectionSource1 = New DevExpress.Xpo.XPServerCollectionSource(Me.components)
        CType(Me.ddTransactionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceMasterLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InvoiceMasterLayoutControl.SuspendLayout()
        CType(Me.grdThirdPartyInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvThirdPartyInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceIDHyperLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLCClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLinkedClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLinkedItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdThirdPartyInvoicesLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdThirdPartyInvoicesLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpServerCollectionSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colGLTransactionTypeID
        '
        Me.colGLTransactionTypeID.Caption = "Type"
        Me.colGLTransactionTypeID.ColumnEdit = Me.ddTransactionType
        Me.colGLTransactionTypeID.FieldName = "GLTransactionTypeID"
        Me.colGLTransactionTypeID.MinWidth = 32
        Me.colGLTransactionTypeID.Name = "colGLTransactionTypeID"
        Me.colGLTransactionTypeID.Visible = True
        Me.colGLTransactionTypeID.VisibleIndex = 0
        Me.colGLTransactionTypeID.Width = 37
        '
        'ddTransactionType
        '
        Me.ddTransactionType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ddTransactionType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name3", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TType", "Name4")})
        Me.ddTransactionType.DisplayMember = "TType"
        Me.ddTransactionType.Name = "ddTransactionType"
        Me.ddTransactionType.NullText = ""
        Me.ddTransactionType.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ddTransactionType.ShowFooter = False
        Me.ddTransactionType.ShowHeader = False
        Me.ddTransactionType.ValueMember = "ID"
        '
        'colGLPaidByClientEntryTypeID
        '
        Me.colGLPaidByClientEntryTypeID.Caption = "PaidByClientEntryTypeID"
        Me.colGLPaidByClientEntryTypeID.FieldName = "GLPaidByClientEntryTypeID"
        Me.colGLPaidByClientEntryTypeID.Name = "colGLPaidByClientEntryTypeID"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "c"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'InvoiceMasterLayoutControl
        '
        Me.InvoiceMasterLayoutControl.AllowCustomization = False
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.btnNewCredit)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.grdThirdPartyInvoices)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.LabelControl3)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.LabelControl4)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.LabelControl2)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.PanelControl1)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.btnNewPayment)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.OutstandingBalanceLabel)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.btnNewInvoice)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.LabelControl1)
        Me.InvoiceMasterLayoutControl.Controls.Add(Me.grdTransactions)
        Me.InvoiceMasterLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InvoiceMasterLayoutControl.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.InvoiceMasterLayoutControl.LayoutVersion = "5.4"
        Me.InvoiceMasterLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.InvoiceMasterLayoutControl.Name = "InvoiceMasterLayoutControl"
        Me.InvoiceMasterLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(472, 202, 250, 350)
        Me.InvoiceMasterLayoutControl.Root = Me.LayoutControlGroup1
        Me.InvoiceMasterLayoutControl.Size = New System.Drawing.Size(675, 431)
        Me.InvoiceMasterLayoutControl.TabIndex = 0
        Me.InvoiceMasterLayoutControl.Text = "LayoutControl1"
        '
        'btnNewCredit
        '
        Me.btnNewCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewCredit.Image = My.Resources.Resources.credit_add_16
        Me.btnNewCredit.Location = New System.Drawing.Point(232, 12)
        Me.btnNewCredit.Name = "btnNewCredit"
        Me.btnNewCredit.Size = New System.Drawing.Size(82, 22)
        Me.btnNewCredit.StyleController = Me.InvoiceMasterLayoutControl
        Me.btnNewCredit.TabIndex = 11
        Me.btnNewCredit.Text = "New Credit"
        '
        'grdThirdPartyInvoices
        '
        Me.grdThirdPartyInvoices.Location = New System.Drawing.Point(20, 325)
        Me.grdThirdPartyInvoices.MainView = Me.gvThirdPartyInvoices
        Me.grdThirdPartyInvoices.Name = "grdThirdPartyInvoices"
        Me.grdThirdPartyInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.InvoiceIDHyperLinkEdit, Me.ddLCClient})
        Me.grdThirdPartyInvoices.Size = New System.Drawing.Size(294, 86)
        Me.grdThirdPartyInvoices.TabIndex = 10
        Me.grdThirdPartyInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvThirdPartyInvoices, Me.gvLinkedClients})
        '
        'gvThirdPartyInvoices
        '
        Me.gvThirdPartyInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTPGLGUID, Me.colTPGLID, Me.colTPName, Me.colTPInvoiceStatus, Me.colTPInvoiceDate, Me.colTPClientGUID})
        Me.gvThirdPartyInvoices.GridControl = Me.grdThirdPartyInvoices
        Me.gvThirdPartyInvoices.Name = "gvThirdPartyInvoices"
        Me.gvThirdPartyInvoices.OptionsCustomization.AllowGroup = False
        Me.gvThirdPartyInvoices.OptionsMenu.EnableColumnMenu = False
        Me.gvThirdPartyInvoices.OptionsMenu.EnableFooterMenu = False
        Me.gvThirdPartyInvoices.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvThirdPartyInvoices.OptionsView.ShowGroupPanel = False
        '
        'colTPGLGUID
        '
        Me.colTPGLGUID.Caption = "GridColumn1"
        Me.colTPGLGUID.FieldName = "GLGUID"
        Me.colTPGLGUID.Name = "colTPGLGUID"
        '
        'colTPGLID
        '
        Me.colTPGLID.AppearanceCell.Options.UseTextOptions = True
        Me.colTPGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTPGLID.AppearanceHeader.Options.UseTextOptions = True
        Me.colTPGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTPGLID.Caption = "InvoiceID"
        Me.colTPGLID.ColumnEdit = Me.InvoiceIDHyperLinkEdit
        Me.colTPGLID.FieldName = "GLID"
        Me.colTPGLID.Name = "colTPGLID"
        Me.colTPGLID.Visible = True
        Me.colTPGLID.VisibleIndex = 1
        '
        'InvoiceIDHyperLinkEdit
        '
        Me.InvoiceIDHyperLinkEdit.AutoHeight = False
        Me.InvoiceIDHyperLinkEdit.Name = "InvoiceIDHyperLinkEdit"
        Me.InvoiceIDHyperLinkEdit.NullText = "Go to Client..."
        Me.InvoiceIDHyperLinkEdit.SingleClick = True
        '
        'colTPName
        '
        Me.colTPName.Caption = "Third Party"
        Me.colTPName.ColumnEdit = Me.ddLCClient
        Me.colTPName.FieldName = "ThirdPartyGUID"
        Me.colTPName.Name = "colTPName"
        Me.colTPName.OptionsColumn.AllowEdit = False
        Me.colTPName.Visible = True
        Me.colTPName.VisibleIndex = 2
        '
        'ddLCClient
        '
        Me.ddLCClient.AutoHeight = False
        Me.ddLCClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ddLCClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "ClientName")})
        Me.ddLCClient.Name = "ddLCClient"
        Me.ddLCClient.NullText = "Client Name Hidden"
        Me.ddLCClient.NullValuePrompt = "Client Name Hidden"
        Me.ddLCClient.NullValuePromptShowForEmptyValue = True
        '
        'colTPInvoiceStatus
        '
        Me.colTPInvoiceStatus.Caption = "Status"
        Me.colTPInvoiceStatus.FieldName = "InvoiceStatus"
        Me.colTPInvoiceStatus.Name = "colTPInvoiceStatus"
        '
        'colTPInvoiceDate
        '
        Me.colTPInvoiceDate.AppearanceCell.Options.UseTextOptions = True
        Me.colTPInvoiceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTPInvoiceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colTPInvoiceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTPInvoiceDate.Caption = "Date"
        Me.colTPInvoiceDate.DisplayFormat.FormatString = "d"
        Me.colTPInvoiceDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTPInvoiceDate.FieldName = "InvoiceDate"
        Me.colTPInvoiceDate.Name = "colTPInvoiceDate"
        Me.colTPInvoiceDate.OptionsColumn.AllowEdit = False
        Me.colTPInvoiceDate.Visible = True
        Me.colTPInvoiceDate.VisibleIndex = 0
        '
        'colTPClientGUID
        '
        Me.colTPClientGUID.Caption = "ClientGUID"
        Me.colTPClientGUID.FieldName = "InvoiceItemReferencedClientGUID"
        Me.colTPClientGUID.Name = "colTPClientGUID"
        '
        'gvLinkedClients
        '
        Me.gvLinkedClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLCClientGUID, Me.colGoToClient})
        Me.gvLinkedClients.GridControl = Me.grdThirdPartyInvoices
        Me.gvLinkedClients.Name = "gvLinkedClients"
        '
        'colLCClientGUID
        '
        Me.colLCClientGUID.Caption = "Client"
        Me.colLCClientGUID.ColumnEdit = Me.ddLCClient
        Me.colLCClientGUID.FieldName = "InvoiceItemReferencedClientGUID"
        Me.colLCClientGUID.Name = "colLCClientGUID"
        Me.colLCClientGUID.Visible = True
        Me.colLCClientGUID.VisibleIndex = 0
        '
        'colGoToClient
        '
        Me.colGoToClient.AppearanceCell.Options.UseTextOptions = True
        Me.colGoToClient.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGoToClient.ColumnEdit = Me.InvoiceIDHyperLinkEdit
        Me.colGoToClient.Name = "colGoToClient"
        Me.colGoToClient.Visible = True
        Me.colGoToClient.VisibleIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(220, 239)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl3.StyleController = Me.InvoiceMasterLayoutControl
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Payment"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Location = New System.Drawing.Point(112, 239)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(102, 18)
        Me.LabelControl4.StyleController = Me.InvoiceMasterLayoutControl
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Refund"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(15, 239)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(91, 18)
        Me.LabelControl2.StyleController = Me.InvoiceMasterLayoutControl
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "Invoice"
        '
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(331, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(329, 401)
        Me.PanelControl1.TabIndex = 5
        '
        'btnNewPayment
        '
        Me.btnNewPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewPayment.Image = My.Resources.Resources.payment_add_16
        Me.btnNewPayment.Location = New System.Drawing.Point(171, 15)
        Me.btnNewPayment.Name = "btnNewPayment"
        Me.btnNewPayment.Size = New System.Drawing.Size(148, 27)
        Me.btnNewPayment.StyleController = Me.InvoiceMasterLayoutControl
        Me.btnNewPayment.TabIndex = 0
        Me.btnNewPayment.Text = "New Payment"
        '
        'OutstandingBalanceLabel
        '
        Me.OutstandingBalanceLabel.Appearance.BackColor = System.Drawing.Color.Green
        Me.OutstandingBalanceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OutstandingBalanceLabel.Appearance.ForeColor = System.Drawing.Color.White
        Me.OutstandingBalanceLabel.Appearance.Options.UseBackColor = True
        Me.OutstandingBalanceLabel.Appearance.Options.UseFont = True
        Me.OutstandingBalanceLabel.Appearance.Options.UseForeColor = True
        Me.OutstandingBalanceLabel.Appearance.Options.UseTextOptions = True
        Me.OutstandingBalanceLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.OutstandingBalanceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OutstandingBalanceLabel.Location = New System.Drawing.Point(220, 263)
        Me.OutstandingBalanceLabel.Name = "OutstandingBalanceLabel"
        Me.OutstandingBalanceLabel.Size = New System.Drawing.Size(99, 22)
        Me.OutstandingBalanceLabel.StyleController = Me.InvoiceMasterLayoutControl
        Me.OutstandingBalanceLabel.TabIndex = 6
        Me.OutstandingBalanceLabel.Text = "0.00"
        '
        'btnNewInvoice
        '
        Me.btnNewInvoice.Image = My.Resources.Resources.taxes_add_16
        Me.btnNewInvoice.Location = New System.Drawing.Point(15, 15)
        Me.btnNewInvoice.Name = "btnNewInvoice"
        Me.btnNewInvoice.Size = New System.Drawing.Size(150, 27)
        Me.btnNewInvoice.StyleController = Me.InvoiceMasterLayoutControl
        Me.btnNewInvoice.TabIndex = 0
        Me.btnNewInvoice.Text = "New Invoice"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 263)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(199, 22)
        Me.LabelControl1.StyleController = Me.InvoiceMasterLayoutControl
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Balance:"
        '
        'grdTransactions
        '
        Me.grdTransactions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grdTransactions.Location = New System.Drawing.Point(13, 46)
        Me.grdTransactions.MainView = Me.gvTransactions
        Me.grdTransactions.Name = "grdTransactions"
        Me.grdTransactions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemDateEdit1, Me.ddTransactionType, Me.ddLinkedItems, Me.ddClient, Me.ddStatus})
        Me.grdTransactions.Size = New System.Drawing.Size(308, 189)
        Me.grdTransactions.TabIndex = 4
        Me.grdTransactions.ToolTipController = Me.ToolTipController1
        Me.grdTransactions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTransactions})
        '
        'gvTransactions
        '
        Me.gvTransactions.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Black
        Me.gvTransactions.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.gvTransactions.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvTransactions.Appearance.FocusedRow.Options.UseFont = True
        Me.gvTransactions.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
        Me.gvTransactions.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.Blue
        Me.gvTransactions.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTransactions.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvTransactions.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvTransactions.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTransactions.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvTransactions.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gvTransactions.Appearance.FooterPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gvTransactions.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Black
        Me.gvTransactions.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvTransactions.ColumnPanelRowHeight = 85
        Me.gvTransactions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGLGUID, Me.colClientGUID, Me.colLinkedTransaction, Me.colGLTransactionTypeID, Me.colGLTransactionDateTime, Me.colGLID, Me.colGLReferenceToClientGUID, Me.colGLAmount, Me.colBalance, Me.colGLPaidByClientEntryTypeID, Me.colInvoicePrinted, Me.colStatus, Me.colAmountPaid, Me.colClientQty})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colGLTransactionTypeID
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {2, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colGLTransactionTypeID
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = New Decimal(New Integer() {1, 0, 0, 0})
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.colGLTransactionTypeID
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 3
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.gvTransactions.FormatRules.Add(GridFormatRule1)
        Me.gvTransactions.FormatRules.Add(GridFormatRule2)
        Me.gvTransactions.FormatRules.Add(GridFormatRule3)
        Me.gvTransactions.GridControl = Me.grdTransactions
        Me.gvTransactions.GroupFormat = ""
        Me.gvTransactions.Name = "gvTransactions"
        Me.gvTransactions.OptionsBehavior.Editable = False
        Me.gvTransactions.OptionsCustomization.AllowGroup = False
        Me.gvTransactions.OptionsDetail.AllowZoomDetail = False
        Me.gvTransactions.OptionsDetail.EnableMasterViewMode = False
        Me.gvTransactions.OptionsDetail.ShowDetailTabs = False
        Me.gvTransactions.OptionsFind.AlwaysVisible = True
        Me.gvTransactions.OptionsLayout.Columns.StoreAllOptions = True
        Me.gvTransactions.OptionsLayout.LayoutVersion = "5.2"
        Me.gvTransactions.OptionsLayout.StoreAllOptions = True
        Me.gvTransactions.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTransactions.OptionsSelection.MultiSelect = True
        Me.gvTransactions.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.gvTransactions.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvTransactions.OptionsView.ShowDetailButtons = False
        Me.gvTransactions.OptionsView.ShowGroupPanel = False
        Me.gvTransactions.OptionsView.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Panel
        '
        'colGLGUID
        '
        Me.colGLGUID.Caption = "GLGUID"
        Me.colGLGUID.FieldName = "GLGUID"
        Me.colGLGUID.Name = "colGLGUID"
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.ColumnEdit = Me.ddClient
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        '
        'ddClient
        '
        Me.ddClient.AutoHeight = False
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Name2")})
        Me.ddClient.DisplayMember = "ClientFirstLastName"
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = "* Multiple *"
        Me.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ddClient.ValueMember = "ClientGUID"
        '
        'colLinkedTransaction
        '
        Me.colLinkedTransaction.Caption = "Linked"
        Me.colLinkedTransaction.ColumnEdit = Me.ddLinkedItems
        Me.colLinkedTransaction.FieldName = "LinkedTransaction"
        Me.colLinkedTransaction.Name = "colLinkedTransaction"
        Me.colLinkedTransaction.Width = 20
        '
        'ddLinkedItems
        '
        Me.ddLinkedItems.AutoHeight = False
        Me.ddLinkedItems.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLinkedItems.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddLinkedItems.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("NotLinked", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Linked", 1, 0)})
        Me.ddLinkedItems.Name = "ddLinkedItems"
        Me.ddLinkedItems.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'colGLTransactionDateTime
        '
        Me.colGLTransactionDateTime.Caption = "Date"
        Me.colGLTransactionDateTime.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colGLTransactionDateTime.FieldName = "GLTransactionDateTime"
        Me.colGLTransactionDateTime.MinWidth = 55
        Me.colGLTransactionDateTime.Name = "colGLTransactionDateTime"
        Me.colGLTransactionDateTime.Visible = True
        Me.colGLTransactionDateTime.VisibleIndex = 1
        Me.colGLTransactionDateTime.Width = 64
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colGLID
        '
        Me.colGLID.Caption = "ID"
        Me.colGLID.FieldName = "GLID"
        Me.colGLID.MinWidth = 40
        Me.colGLID.Name = "colGLID"
        Me.colGLID.Visible = True
        Me.colGLID.VisibleIndex = 2
        Me.colGLID.Width = 46
        '
        'colGLReferenceToClientGUID
        '
        Me.colGLReferenceToClientGUID.Caption = "Client"
        Me.colGLReferenceToClientGUID.ColumnEdit = Me.ddClient
        Me.colGLReferenceToClientGUID.CustomizationCaption = "Referenced Client"
        Me.colGLReferenceToClientGUID.FieldName = "GLReferenceToClientGUID"
        Me.colGLReferenceToClientGUID.Name = "colGLReferenceToClientGUID"
        Me.colGLReferenceToClientGUID.Visible = True
        Me.colGLReferenceToClientGUID.VisibleIndex = 3
        '
        'colGLAmount
        '
        Me.colGLAmount.Caption = "Amount"
        Me.colGLAmount.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colGLAmount.DisplayFormat.FormatString = "c"
        Me.colGLAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGLAmount.FieldName = "GLAmount"
        Me.colGLAmount.MinWidth = 40
        Me.colGLAmount.Name = "colGLAmount"
        Me.colGLAmount.Visible = True
        Me.colGLAmount.VisibleIndex = 4
        Me.colGLAmount.Width = 47
        '
        'colBalance
        '
        Me.colBalance.Caption = "Balance"
        Me.colBalance.DisplayFormat.FormatString = "c"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "colBalance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colBalance.OptionsColumn.ReadOnly = True
        Me.colBalance.UnboundExpression = "Iif([GLTransactionTypeID] = 3, null, [GLAmount] - Iif([AmountPaid] Is Null, 0, [AmountPaid]))"
        Me.colBalance.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 5
        '
        'colInvoicePrinted
        '
        Me.colInvoicePrinted.Caption = "Printed"
        Me.colInvoicePrinted.FieldName = "InvoicePrinted"
        Me.colInvoicePrinted.Name = "colInvoicePrinted"
        Me.colInvoicePrinted.Visible = True
        Me.colInvoicePrinted.VisibleIndex = 6
        Me.colInvoicePrinted.Width = 25
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.ColumnEdit = Me.ddStatus
        Me.colStatus.FieldName = "InvoiceStatus"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 7
        '
        'ddStatus
        '
        Me.ddStatus.AutoHeight = False
        Me.ddStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.ddStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Status", 80, "Status")})
        Me.ddStatus.DisplayMember = "Status"
        Me.ddStatus.Name = "ddStatus"
        Me.ddStatus.NullText = ""
        Me.ddStatus.ReadOnly = True
        Me.ddStatus.ValueMember = "ID"
        '
        'colAmountPaid
        '
        Me.colAmountPaid.Caption = "AmountPaid"
        Me.colAmountPaid.FieldName = "AmountPaid"
        Me.colAmountPaid.Name = "colAmountPaid"
        '
        'colClientQty
        '
        Me.colClientQty.Caption = "ClientQty"
        Me.colClientQty.FieldName = "ClientQty"
        Me.colClientQty.Name = "colClientQty"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnNewCredit
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(220, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(86, 26)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlGroup2, Me.grdThirdPartyInvoicesLayoutGroup, Me.LayoutControlItem2, Me.SplitterItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(675, 431)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHide = False
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 276)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.ShowInCustomizationForm = False
        Me.SplitterItem1.Size = New System.Drawing.Size(310, 6)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem10})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(310, 276)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnNewPayment
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(156, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(154, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AllowHide = False
        Me.LayoutControlItem6.Control = Me.btnNewInvoice
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(156, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHide = False
        Me.LayoutControlItem1.Control = Me.grdTransactions
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(111, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(310, 191)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.LabelControl2
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(39, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(97, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 28)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(58, 28)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.ShowInCustomizationForm = False
        Me.LayoutControlItem4.Size = New System.Drawing.Size(205, 28)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AllowHide = False
        Me.LayoutControlItem5.Control = Me.OutstandingBalanceLabel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(205, 248)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(21, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(105, 28)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AllowHide = False
        Me.LayoutControlItem3.Control = Me.LabelControl3
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(205, 224)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(46, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LabelControl4
        Me.LayoutControlItem10.Location = New System.Drawing.Point(97, 224)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(39, 17)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'grdThirdPartyInvoicesLayoutGroup
        '
        Me.grdThirdPartyInvoicesLayoutGroup.CustomizationFormText = "Third Party Invoices that reference this Client"
        Me.grdThirdPartyInvoicesLayoutGroup.ExpandButtonMode = DevExpress.Utils.Controls.ExpandButtonMode.Inverted
        Me.grdThirdPartyInvoicesLayoutGroup.ExpandButtonVisible = True
        Me.grdThirdPartyInvoicesLayoutGroup.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.grdThirdPartyInvoicesLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grdThirdPartyInvoicesLayoutControlItem})
        Me.grdThirdPartyInvoicesLayoutGroup.Location = New System.Drawing.Point(0, 282)
        Me.grdThirdPartyInvoicesLayoutGroup.Name = "grdThirdPartyInvoicesLayoutGroup"
        Me.grdThirdPartyInvoicesLayoutGroup.OptionsItemText.TextToControlDistance = 5
        Me.grdThirdPartyInvoicesLayoutGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.grdThirdPartyInvoicesLayoutGroup.Size = New System.Drawing.Size(310, 125)
        Me.grdThirdPartyInvoicesLayoutGroup.Text = "Third Party Invoices that reference this Client"
        '
        'grdThirdPartyInvoicesLayoutControlItem
        '
        Me.grdThirdPartyInvoicesLayoutControlItem.Control = Me.grdThirdPartyInvoices
        Me.grdThirdPartyInvoicesLayoutControlItem.CustomizationFormText = "Third Party Invoices that reference this Client"
        Me.grdThirdPartyInvoicesLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.grdThirdPartyInvoicesLayoutControlItem.Name = "grdThirdPartyInvoicesLayoutControlItem"
        Me.grdThirdPartyInvoicesLayoutControlItem.Size = New System.Drawing.Size(300, 92)
        Me.grdThirdPartyInvoicesLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Right
        Me.grdThirdPartyInvoicesLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.grdThirdPartyInvoicesLayoutControlItem.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AllowHide = False
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(316, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(50, 25)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(335, 407)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(310, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(6, 407)
        '
        'InvoiceMasterView
        '
        Me.Controls.Add(Me.InvoiceMasterLayoutControl)
        Me.Name = "InvoiceMasterView"
        Me.Size = New System.Drawing.Size(675, 431)
        CType(Me.ddTransactionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceMasterLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InvoiceMasterLayoutControl.ResumeLayout(False)
        CType(Me.grdThirdPartyInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvThirdPartyInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceIDHyperLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLCClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLinkedClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLinkedItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdThirdPartyInvoicesLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdThirdPartyInvoicesLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpServerCollectionSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents InvoiceMasterLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdTransactions As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTransactions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNewPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNewInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutstandingBalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents ddTransactionType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLTransactionTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLTransactionDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLPaidByClientEntryTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colInvoicePrinted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdThirdPartyInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvThirdPartyInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTPGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTPGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents InvoiceIDHyperLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colTPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTPInvoiceStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdThirdPartyInvoicesLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colTPInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTPClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdThirdPartyInvoicesLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents colLinkedTransaction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddLinkedItems As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colGLReferenceToClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddLCClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gvLinkedClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colLCClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGoToClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnNewCredit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents ddStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpServerCollectionSource1 As DevExpress.Xpo.XPServerCollectionSource
    Friend WithEvents colClientQty As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
