Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceMasterForm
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colClientEntryTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.baritmClient1 = New DevExpress.XtraBars.BarEditItem()
        Me.ClientGridLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.ClientGridLookUpEditView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientFirstLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientLastFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.barbtnitmGo = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FirstNameLastNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastNameFirstNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.barbtnitmNewInvoice = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmNewPayment = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmStatement = New DevExpress.XtraBars.BarButtonItem()
        Me.chkShowDeletedVoided = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmQuote = New DevExpress.XtraBars.BarButtonItem()
        Me.pgeInvoices = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.ClientGridLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientGridLookUpEditView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colClientEntryTypeID
        '
        Me.colClientEntryTypeID.Caption = "GridColumn4"
        Me.colClientEntryTypeID.FieldName = "ClientEntryTypeID"
        Me.colClientEntryTypeID.Name = "colClientEntryTypeID"
        '
        'baritmClient1
        '
        Me.baritmClient1.Caption = "Bill to"
        Me.baritmClient1.CategoryGuid = New System.Guid("dd72c674-4d76-416c-96b6-d925dbedde84")
        Me.baritmClient1.Edit = Me.ClientGridLookupEdit
        Me.baritmClient1.EditHeight = 40
        Me.baritmClient1.EditWidth = 250
        Me.baritmClient1.Id = 30
        Me.baritmClient1.ImageOptions.Image = My.Resources.Resources.invoice_32
        Me.baritmClient1.ImageOptions.LargeImage = My.Resources.Resources.invoice_32
        Me.baritmClient1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.baritmClient1.ItemAppearance.Normal.Options.UseFont = True
        Me.baritmClient1.Name = "baritmClient1"
        '
        'ClientGridLookupEdit
        '
        Me.ClientGridLookupEdit.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientGridLookupEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientGridLookupEdit.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientGridLookupEdit.Appearance.Options.UseBackColor = True
        Me.ClientGridLookupEdit.Appearance.Options.UseFont = True
        Me.ClientGridLookupEdit.Appearance.Options.UseForeColor = True
        Me.ClientGridLookupEdit.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientGridLookupEdit.AppearanceDropDown.Options.UseFont = True
        Me.ClientGridLookupEdit.AutoHeight = False
        Me.ClientGridLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientGridLookupEdit.Name = "ClientGridLookupEdit"
        Me.ClientGridLookupEdit.NullText = "<Select a Client>"
        Me.ClientGridLookupEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ClientGridLookupEdit.ValueMember = "ClientGUID"
        Me.ClientGridLookupEdit.View = Me.ClientGridLookUpEditView
        '
        'ClientGridLookUpEditView
        '
        Me.ClientGridLookUpEditView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID, Me.colClientFirstLastName, Me.colClientLastFirstName, Me.colClientEntryTypeID})
        Me.ClientGridLookUpEditView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colClientEntryTypeID
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = 3
        Me.ClientGridLookUpEditView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.ClientGridLookUpEditView.Name = "ClientGridLookUpEditView"
        Me.ClientGridLookUpEditView.OptionsBehavior.AllowIncrementalSearch = True
        Me.ClientGridLookUpEditView.OptionsBehavior.Editable = False
        Me.ClientGridLookUpEditView.OptionsMenu.EnableColumnMenu = False
        Me.ClientGridLookUpEditView.OptionsMenu.EnableFooterMenu = False
        Me.ClientGridLookUpEditView.OptionsMenu.EnableGroupPanelMenu = False
        Me.ClientGridLookUpEditView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ClientGridLookUpEditView.OptionsView.ShowColumnHeaders = False
        Me.ClientGridLookUpEditView.OptionsView.ShowGroupPanel = False
        Me.ClientGridLookUpEditView.OptionsView.ShowIndicator = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "GridColumn1"
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        '
        'colClientFirstLastName
        '
        Me.colClientFirstLastName.Caption = "GridColumn2"
        Me.colClientFirstLastName.FieldName = "ClientFirstLastName"
        Me.colClientFirstLastName.Name = "colClientFirstLastName"
        Me.colClientFirstLastName.Visible = True
        Me.colClientFirstLastName.VisibleIndex = 0
        '
        'colClientLastFirstName
        '
        Me.colClientLastFirstName.Caption = "GridColumn3"
        Me.colClientLastFirstName.FieldName = "ClientLastFirstName"
        Me.colClientLastFirstName.Name = "colClientLastFirstName"
        Me.colClientLastFirstName.Visible = True
        Me.colClientLastFirstName.VisibleIndex = 1
        '
        'barbtnitmGo
        '
        Me.barbtnitmGo.Caption = "Go"
        Me.barbtnitmGo.CategoryGuid = New System.Guid("dd72c674-4d76-416c-96b6-d925dbedde84")
        Me.barbtnitmGo.Id = 2
        Me.barbtnitmGo.ImageOptions.Image = My.Resources.Resources.next_24
        Me.barbtnitmGo.Name = "barbtnitmGo"
        Me.barbtnitmGo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.next_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.next_16
        ToolTipTitleItem1.Text = "Go to selected Client"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Loads or Refreshes the selected Client record"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.barbtnitmGo.SuperTip = SuperToolTip1
        '
        'barbtnitmRefresh
        '
        Me.barbtnitmRefresh.Caption = "Refresh Client List"
        Me.barbtnitmRefresh.CategoryGuid = New System.Guid("dd72c674-4d76-416c-96b6-d925dbedde84")
        Me.barbtnitmRefresh.Id = 3
        Me.barbtnitmRefresh.ImageOptions.Image = My.Resources.Resources.reload_24
        Me.barbtnitmRefresh.Name = "barbtnitmRefresh"
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem2.Text = "Refresh Client List"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Reloads the Client list - a handy button to click after you have added a new Clie" & _
    "nt."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barbtnitmRefresh.SuperTip = SuperToolTip2
        '
        'barbtnitmSearch
        '
        Me.barbtnitmSearch.Caption = "Transaction Search"
        Me.barbtnitmSearch.CategoryGuid = New System.Guid("dd72c674-4d76-416c-96b6-d925dbedde84")
        Me.barbtnitmSearch.Id = 29
        Me.barbtnitmSearch.ImageOptions.Image = My.Resources.Resources.invoice_search_32
        Me.barbtnitmSearch.Name = "barbtnitmSearch"
        Me.barbtnitmSearch.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem3.Appearance.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem3.Text = "Invoice/Payment Search"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Search for a specific Invoice or Payment ID and go to that record"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.barbtnitmSearch.SuperTip = SuperToolTip3
        '
        'barbtnitmClientDetails
        '
        Me.barbtnitmClientDetails.Caption = "Client Details"
        Me.barbtnitmClientDetails.Enabled = False
        Me.barbtnitmClientDetails.Id = 32
        Me.barbtnitmClientDetails.ImageOptions.Image = My.Resources.Resources.clients_32
        Me.barbtnitmClientDetails.Name = "barbtnitmClientDetails"
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.clients_16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.clients_16
        ToolTipTitleItem4.Text = "Go to Client Details"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Opens the Client Details form for the Selected Client"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.barbtnitmClientDetails.SuperTip = SuperToolTip4
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstNameLastNameToolStripMenuItem, Me.LastNameFirstNameToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(189, 48)
        '
        'FirstNameLastNameToolStripMenuItem
        '
        Me.FirstNameLastNameToolStripMenuItem.Name = "FirstNameLastNameToolStripMenuItem"
        Me.FirstNameLastNameToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.FirstNameLastNameToolStripMenuItem.Text = "First name/Last name"
        '
        'LastNameFirstNameToolStripMenuItem
        '
        Me.LastNameFirstNameToolStripMenuItem.Name = "LastNameFirstNameToolStripMenuItem"
        Me.LastNameFirstNameToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.LastNameFirstNameToolStripMenuItem.Text = "Last name/First name"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Client Details", New System.Guid("dd72c674-4d76-416c-96b6-d925dbedde84"))})
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.barbtnitmGo, Me.barbtnitmRefresh, Me.barbtnitmSearch, Me.baritmClient1, Me.barbtnitmClientDetails, Me.barbtnitmNewInvoice, Me.barbtnitmNewPayment, Me.barbtnitmStatement, Me.chkShowDeletedVoided, Me.BarButtonItem1, Me.barbtnitmQuote})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pgeInvoices})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClient, Me.ClientGridLookupEdit})
        Me.RibbonControl1.Size = New System.Drawing.Size(837, 141)
        '
        'barbtnitmNewInvoice
        '
        Me.barbtnitmNewInvoice.Caption = "New Invoice"
        Me.barbtnitmNewInvoice.Enabled = False
        Me.barbtnitmNewInvoice.Id = 0
        Me.barbtnitmNewInvoice.ImageOptions.Image = My.Resources.Resources.taxes_add_16
        Me.barbtnitmNewInvoice.ImageOptions.LargeImage = My.Resources.Resources.taxes_add_32
        Me.barbtnitmNewInvoice.Name = "barbtnitmNewInvoice"
        '
        'barbtnitmNewPayment
        '
        Me.barbtnitmNewPayment.Caption = "New Payment"
        Me.barbtnitmNewPayment.Enabled = False
        Me.barbtnitmNewPayment.Id = 1
        Me.barbtnitmNewPayment.ImageOptions.Image = My.Resources.Resources.payment_add_16
        Me.barbtnitmNewPayment.ImageOptions.LargeImage = My.Resources.Resources.payment_add_32
        Me.barbtnitmNewPayment.Name = "barbtnitmNewPayment"
        '
        'barbtnitmStatement
        '
        Me.barbtnitmStatement.Caption = "Statement"
        Me.barbtnitmStatement.Enabled = False
        Me.barbtnitmStatement.Id = 2
        Me.barbtnitmStatement.ImageOptions.Image = My.Resources.Resources.spread_sheet_down_16
        Me.barbtnitmStatement.ImageOptions.LargeImage = My.Resources.Resources.spread_sheet_down_32
        Me.barbtnitmStatement.Name = "barbtnitmStatement"
        '
        'chkShowDeletedVoided
        '
        Me.chkShowDeletedVoided.Caption = "Show Deleted/Voided"
        Me.chkShowDeletedVoided.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkShowDeletedVoided.Id = 3
        Me.chkShowDeletedVoided.Name = "chkShowDeletedVoided"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 5
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barbtnitmQuote
        '
        Me.barbtnitmQuote.Caption = "New Quote"
        Me.barbtnitmQuote.Id = 6
        Me.barbtnitmQuote.ImageOptions.Image = My.Resources.Resources.taxes_info_16
        Me.barbtnitmQuote.ImageOptions.LargeImage = My.Resources.Resources.taxes_info_32
        Me.barbtnitmQuote.Name = "barbtnitmQuote"
        '
        'pgeInvoices
        '
        Me.pgeInvoices.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.pgeInvoices.Name = "pgeInvoices"
        Me.pgeInvoices.Text = "Invoices"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.baritmClient1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmGo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmNewInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmNewPayment)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmStatement)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmQuote)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmSearch)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmClientDetails)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnitmRefresh)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.chkShowDeletedVoided)
        Me.RibbonPageGroup1.MergeOrder = 0
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Invoices"
        '
        'ddClient
        '
        Me.ddClient.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddClient.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ddClient.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddClient.Appearance.Options.UseBackColor = True
        Me.ddClient.Appearance.Options.UseFont = True
        Me.ddClient.Appearance.Options.UseForeColor = True
        Me.ddClient.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ddClient.AppearanceDropDown.Options.UseFont = True
        Me.ddClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 71, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "ClientFirstLastName", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "ClientLastFirstName", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FirstName", "FirstName", 54, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LastName", "LastName", 53, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientEntryTypeID", "ClientEntryTypeID", 100, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddClient.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ddClient.DisplayMember = "ClientFirstLastName"
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = ""
        Me.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.ddClient.ShowHeader = False
        Me.ddClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ddClient.ValueMember = "ClientGUID"
        '
        'InvoiceMasterForm
        '
        Me.ClientSize = New System.Drawing.Size(837, 516)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "InvoiceMasterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoicing"
        CType(Me.ClientGridLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientGridLookUpEditView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barbtnitmGo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FirstNameLastNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastNameFirstNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents barbtnitmSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmClient1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents barbtnitmClientDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClientGridLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents ClientGridLookUpEditView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientFirstLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientLastFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientEntryTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents pgeInvoices As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents barbtnitmNewInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmNewPayment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmStatement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkShowDeletedVoided As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmQuote As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
