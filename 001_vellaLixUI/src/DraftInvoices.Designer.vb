Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DraftInvoices
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grdOustandingInvoicesReport = New DevExpress.XtraGrid.GridControl()
        Me.gvDraftInvoicesReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colInvoiceGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClientList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoicePractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddUserList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLocationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddLocationList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colInvoiceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lnkEditInvoice = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colInvoiceNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colInvoiceAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEditNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lnkEditNote = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colInvoicePrinted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkPrinted = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colChangeStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lnkChangeStatus = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.lnkChangeStatusDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.chkExcludeZeroInvoices = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOustandingInvoicesReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDraftInvoicesReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClientList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocationList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkEditInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkEditNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrinted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkChangeStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkChangeStatusDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcludeZeroInvoices.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnLoad
        '
        Me.btnLoad.Image = Global.My.Resources.Resources.invoice_clock_16
        Me.btnLoad.Location = New System.Drawing.Point(12, 38)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(333, 22)
        Me.btnLoad.StyleController = Me.LayoutControl1
        Me.btnLoad.TabIndex = 8
        Me.btnLoad.Text = "Display Invoices"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.btnLoad)
        Me.LayoutControl1.Controls.Add(Me.grdOustandingInvoicesReport)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.chkExcludeZeroInvoices)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(924, 464)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(722, 64)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(190, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 9
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = Global.My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(819, 38)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.Image = Global.My.Resources.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(722, 38)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(93, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Image = Global.My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(819, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        '
        'grdOustandingInvoicesReport
        '
        Me.grdOustandingInvoicesReport.DataMember = "GeneralLedger"
        Me.grdOustandingInvoicesReport.Location = New System.Drawing.Point(12, 87)
        Me.grdOustandingInvoicesReport.MainView = Me.gvDraftInvoicesReport
        Me.grdOustandingInvoicesReport.Name = "grdOustandingInvoicesReport"
        Me.grdOustandingInvoicesReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClientList, Me.ddUserList, Me.ddLocationList, Me.lnkEditNote, Me.RepositoryItemMemoExEdit1, Me.lnkEditInvoice, Me.chkPrinted, Me.lnkChangeStatus, Me.lnkChangeStatusDisabled})
        Me.grdOustandingInvoicesReport.Size = New System.Drawing.Size(900, 365)
        Me.grdOustandingInvoicesReport.TabIndex = 0
        Me.grdOustandingInvoicesReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDraftInvoicesReport})
        '
        'gvDraftInvoicesReport
        '
        Me.gvDraftInvoicesReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInvoiceGUID, Me.colClientGUID, Me.colInvoiceDate, Me.colInvoicePractitionerID, Me.colLocationID, Me.colInvoiceID, Me.colInvoiceNotes, Me.colInvoiceAmount, Me.colEditNote, Me.colInvoicePrinted, Me.colChangeStatus})
        Me.gvDraftInvoicesReport.CustomizationFormBounds = New System.Drawing.Rectangle(1072, 426, 208, 189)
        Me.gvDraftInvoicesReport.GridControl = Me.grdOustandingInvoicesReport
        Me.gvDraftInvoicesReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InvoiceAmount", Me.colInvoiceAmount, "{0:c}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", Nothing, "Qty: {0}")})
        Me.gvDraftInvoicesReport.Name = "gvDraftInvoicesReport"
        Me.gvDraftInvoicesReport.OptionsLayout.LayoutVersion = "5.0"
        Me.gvDraftInvoicesReport.OptionsView.EnableAppearanceEvenRow = True
        Me.gvDraftInvoicesReport.OptionsView.EnableAppearanceOddRow = True
        Me.gvDraftInvoicesReport.OptionsView.ShowAutoFilterRow = True
        Me.gvDraftInvoicesReport.OptionsView.ShowFooter = True
        Me.gvDraftInvoicesReport.ViewCaption = "Item Sales Report"
        '
        'colInvoiceGUID
        '
        Me.colInvoiceGUID.Caption = "InvoiceGUID"
        Me.colInvoiceGUID.FieldName = "GLGUID"
        Me.colInvoiceGUID.Name = "colInvoiceGUID"
        Me.colInvoiceGUID.OptionsColumn.AllowEdit = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client/Third Party"
        Me.colClientGUID.ColumnEdit = Me.ddClientList
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowEdit = False
        Me.colClientGUID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", "Qty: {0}")})
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 1
        Me.colClientGUID.Width = 79
        '
        'ddClientList
        '
        Me.ddClientList.AutoHeight = False
        Me.ddClientList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.ddClientList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 111, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client Name", 148, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Client Name", 84, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddClientList.DisplayMember = "ClientFirstLastName"
        Me.ddClientList.Name = "ddClientList"
        Me.ddClientList.NullText = ""
        Me.ddClientList.ValueMember = "ClientGUID"
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.Caption = "Invoice Date"
        Me.colInvoiceDate.FieldName = "GLTransactionDateTime"
        Me.colInvoiceDate.Name = "colInvoiceDate"
        Me.colInvoiceDate.OptionsColumn.AllowEdit = False
        Me.colInvoiceDate.Visible = True
        Me.colInvoiceDate.VisibleIndex = 2
        Me.colInvoiceDate.Width = 72
        '
        'colInvoicePractitionerID
        '
        Me.colInvoicePractitionerID.Caption = "Practitioner"
        Me.colInvoicePractitionerID.ColumnEdit = Me.ddUserList
        Me.colInvoicePractitionerID.FieldName = "GLPractitionerID"
        Me.colInvoicePractitionerID.Name = "colInvoicePractitionerID"
        Me.colInvoicePractitionerID.OptionsColumn.AllowEdit = False
        Me.colInvoicePractitionerID.Width = 72
        '
        'ddUserList
        '
        Me.ddUserList.AutoHeight = False
        Me.ddUserList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUserList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "User Name")})
        Me.ddUserList.Name = "ddUserList"
        Me.ddUserList.NullText = ""
        '
        'colLocationID
        '
        Me.colLocationID.Caption = "Location"
        Me.colLocationID.ColumnEdit = Me.ddLocationList
        Me.colLocationID.FieldName = "GLLocationID"
        Me.colLocationID.Name = "colLocationID"
        Me.colLocationID.OptionsColumn.AllowEdit = False
        Me.colLocationID.Width = 65
        '
        'ddLocationList
        '
        Me.ddLocationList.AutoHeight = False
        Me.ddLocationList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocationList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "Name10", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddLocationList.Name = "ddLocationList"
        Me.ddLocationList.NullText = ""
        '
        'colInvoiceID
        '
        Me.colInvoiceID.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceID.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceID.Caption = "InvoiceID"
        Me.colInvoiceID.ColumnEdit = Me.lnkEditInvoice
        Me.colInvoiceID.FieldName = "GLID"
        Me.colInvoiceID.Name = "colInvoiceID"
        Me.colInvoiceID.Visible = True
        Me.colInvoiceID.VisibleIndex = 0
        Me.colInvoiceID.Width = 74
        '
        'lnkEditInvoice
        '
        Me.lnkEditInvoice.AutoHeight = False
        Me.lnkEditInvoice.Name = "lnkEditInvoice"
        Me.lnkEditInvoice.SingleClick = True
        '
        'colInvoiceNotes
        '
        Me.colInvoiceNotes.Caption = "Notes"
        Me.colInvoiceNotes.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colInvoiceNotes.FieldName = "GLTransactionNotes"
        Me.colInvoiceNotes.MinWidth = 150
        Me.colInvoiceNotes.Name = "colInvoiceNotes"
        Me.colInvoiceNotes.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colInvoiceNotes.Visible = True
        Me.colInvoiceNotes.VisibleIndex = 4
        Me.colInvoiceNotes.Width = 165
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        Me.RepositoryItemMemoExEdit1.ReadOnly = True
        Me.RepositoryItemMemoExEdit1.ShowIcon = False
        '
        'colInvoiceAmount
        '
        Me.colInvoiceAmount.Caption = "Invoice Amount"
        Me.colInvoiceAmount.DisplayFormat.FormatString = "c"
        Me.colInvoiceAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceAmount.FieldName = "GLAmount"
        Me.colInvoiceAmount.GroupFormat.FormatString = "{0:c}"
        Me.colInvoiceAmount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceAmount.Name = "colInvoiceAmount"
        Me.colInvoiceAmount.OptionsColumn.AllowEdit = False
        Me.colInvoiceAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InvoiceAmount", "{0:c}")})
        Me.colInvoiceAmount.Visible = True
        Me.colInvoiceAmount.VisibleIndex = 3
        Me.colInvoiceAmount.Width = 97
        '
        'colEditNote
        '
        Me.colEditNote.Caption = "Edit Note"
        Me.colEditNote.ColumnEdit = Me.lnkEditNote
        Me.colEditNote.FieldName = "colEditNote"
        Me.colEditNote.Name = "colEditNote"
        Me.colEditNote.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colEditNote.Visible = True
        Me.colEditNote.VisibleIndex = 5
        Me.colEditNote.Width = 55
        '
        'lnkEditNote
        '
        Me.lnkEditNote.AutoHeight = False
        Me.lnkEditNote.Caption = "Edit Note"
        Me.lnkEditNote.Name = "lnkEditNote"
        Me.lnkEditNote.NullText = "Edit Note"
        Me.lnkEditNote.SingleClick = True
        '
        'colInvoicePrinted
        '
        Me.colInvoicePrinted.Caption = "Printed"
        Me.colInvoicePrinted.ColumnEdit = Me.chkPrinted
        Me.colInvoicePrinted.FieldName = "InvoicePrinted"
        Me.colInvoicePrinted.Name = "colInvoicePrinted"
        Me.colInvoicePrinted.OptionsColumn.AllowEdit = False
        Me.colInvoicePrinted.Visible = True
        Me.colInvoicePrinted.VisibleIndex = 6
        Me.colInvoicePrinted.Width = 42
        '
        'chkPrinted
        '
        Me.chkPrinted.AutoHeight = False
        Me.chkPrinted.Caption = "Check"
        Me.chkPrinted.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.chkPrinted.Name = "chkPrinted"
        '
        'colChangeStatus
        '
        Me.colChangeStatus.Caption = "Change Status"
        Me.colChangeStatus.ColumnEdit = Me.lnkChangeStatus
        Me.colChangeStatus.Name = "colChangeStatus"
        Me.colChangeStatus.OptionsColumn.ShowInCustomizationForm = False
        Me.colChangeStatus.OptionsColumn.ShowInExpressionEditor = False
        Me.colChangeStatus.Visible = True
        Me.colChangeStatus.VisibleIndex = 7
        '
        'lnkChangeStatus
        '
        Me.lnkChangeStatus.AutoHeight = False
        Me.lnkChangeStatus.Caption = "Change Status"
        Me.lnkChangeStatus.Name = "lnkChangeStatus"
        Me.lnkChangeStatus.NullText = "Change Status"
        Me.lnkChangeStatus.SingleClick = True
        '
        'lnkChangeStatusDisabled
        '
        Me.lnkChangeStatusDisabled.AutoHeight = False
        Me.lnkChangeStatusDisabled.Caption = "..."
        Me.lnkChangeStatusDisabled.Name = "lnkChangeStatusDisabled"
        Me.lnkChangeStatusDisabled.NullText = "..."
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(333, 22)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "This report lists all Invoices with a Status of 'Draft'"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Image = Global.My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(722, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(93, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 2
        Me.btnPrintPreview.Text = "Preview"
        '
        'chkExcludeZeroInvoices
        '
        Me.chkExcludeZeroInvoices.Location = New System.Drawing.Point(12, 64)
        Me.chkExcludeZeroInvoices.Name = "chkExcludeZeroInvoices"
        Me.chkExcludeZeroInvoices.Properties.Caption = "Exclude Zero Amount Invoices"
        Me.chkExcludeZeroInvoices.Size = New System.Drawing.Size(333, 19)
        Me.chkExcludeZeroInvoices.StyleController = Me.LayoutControl1
        Me.chkExcludeZeroInvoices.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(924, 464)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdOustandingInvoicesReport
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(904, 369)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnLoad
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnPrintPreview
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExcel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(710, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnPrint
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(807, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnClose
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(807, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkFilter
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(710, 52)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(194, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(337, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(373, 75)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkExcludeZeroInvoices
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(337, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'DraftInvoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 464)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "DraftInvoices"
        Me.Text = "Draft Invoices Report"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOustandingInvoicesReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDraftInvoicesReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClientList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUserList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocationList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkEditInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkEditNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrinted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkChangeStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkChangeStatusDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcludeZeroInvoices.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdOustandingInvoicesReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDraftInvoicesReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddClientList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colInvoiceGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoicePractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddUserList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddLocationList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colInvoiceAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colEditNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lnkEditNote As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lnkEditInvoice As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colInvoicePrinted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPrinted As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colChangeStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lnkChangeStatus As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents lnkChangeStatusDisabled As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents chkExcludeZeroInvoices As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
