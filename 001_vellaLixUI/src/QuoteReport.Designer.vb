Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuoteReport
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.grdQuotes = New DevExpress.XtraGrid.GridControl()
        Me.gvQuotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcolGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolClientFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolClientLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolGLTransactionDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.glnkTransactionID = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.gcolStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolBookedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolLink = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnLink = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gcolGLAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolRebateAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolNoClaimItems = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolHealthFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnLinkDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAutoFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.grdQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.glnkTransactionID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLinkDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkAutoFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdQuotes
        '
        Me.grdQuotes.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.grdQuotes.Location = New System.Drawing.Point(15, 127)
        Me.grdQuotes.MainView = Me.gvQuotes
        Me.grdQuotes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdQuotes.Name = "grdQuotes"
        Me.grdQuotes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.glnkTransactionID, Me.btnLink, Me.btnLinkDisabled})
        Me.grdQuotes.ShowOnlyPredefinedDetails = True
        Me.grdQuotes.Size = New System.Drawing.Size(1162, 593)
        Me.grdQuotes.TabIndex = 4
        Me.grdQuotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvQuotes})
        '
        'gvQuotes
        '
        Me.gvQuotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcolGLGUID, Me.gcolClientFirstName, Me.gcolClientLastName, Me.gcolGLTransactionDateTime, Me.gcolGLID, Me.gcolStatus, Me.gcolBookedDate, Me.gcolLink, Me.gcolGLAmount, Me.gcolRebateAmount, Me.gcolNoClaimItems, Me.gcolPractitioner, Me.gcolLocation, Me.gcolHealthFund})
        Me.gvQuotes.GridControl = Me.grdQuotes
        Me.gvQuotes.Name = "gvQuotes"
        Me.gvQuotes.OptionsFind.AlwaysVisible = True
        Me.gvQuotes.OptionsFind.ShowCloseButton = False
        Me.gvQuotes.OptionsLayout.LayoutVersion = "5.0"
        Me.gvQuotes.OptionsView.ShowAutoFilterRow = True
        Me.gvQuotes.OptionsView.ShowFooter = True
        '
        'gcolGLGUID
        '
        Me.gcolGLGUID.Caption = "GLGUID"
        Me.gcolGLGUID.FieldName = "GLGUID"
        Me.gcolGLGUID.Name = "gcolGLGUID"
        Me.gcolGLGUID.OptionsColumn.AllowEdit = False
        '
        'gcolClientFirstName
        '
        Me.gcolClientFirstName.Caption = "Client First Name"
        Me.gcolClientFirstName.FieldName = "FirstName"
        Me.gcolClientFirstName.Name = "gcolClientFirstName"
        Me.gcolClientFirstName.Visible = True
        Me.gcolClientFirstName.VisibleIndex = 3
        '
        'gcolClientLastName
        '
        Me.gcolClientLastName.Caption = "Client Last Name"
        Me.gcolClientLastName.FieldName = "LastName"
        Me.gcolClientLastName.Name = "gcolClientLastName"
        Me.gcolClientLastName.Visible = True
        Me.gcolClientLastName.VisibleIndex = 2
        '
        'gcolGLTransactionDateTime
        '
        Me.gcolGLTransactionDateTime.AppearanceCell.Options.UseTextOptions = True
        Me.gcolGLTransactionDateTime.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLTransactionDateTime.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolGLTransactionDateTime.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLTransactionDateTime.Caption = "Quote Date"
        Me.gcolGLTransactionDateTime.FieldName = "GLTransactionDateTime"
        Me.gcolGLTransactionDateTime.Name = "gcolGLTransactionDateTime"
        Me.gcolGLTransactionDateTime.OptionsColumn.AllowEdit = False
        Me.gcolGLTransactionDateTime.Visible = True
        Me.gcolGLTransactionDateTime.VisibleIndex = 1
        Me.gcolGLTransactionDateTime.Width = 68
        '
        'gcolGLID
        '
        Me.gcolGLID.AppearanceCell.Options.UseTextOptions = True
        Me.gcolGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLID.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLID.Caption = "Quote No."
        Me.gcolGLID.ColumnEdit = Me.glnkTransactionID
        Me.gcolGLID.FieldName = "GLID"
        Me.gcolGLID.Name = "gcolGLID"
        Me.gcolGLID.Visible = True
        Me.gcolGLID.VisibleIndex = 0
        Me.gcolGLID.Width = 65
        '
        'glnkTransactionID
        '
        Me.glnkTransactionID.AutoHeight = False
        Me.glnkTransactionID.Name = "glnkTransactionID"
        Me.glnkTransactionID.SingleClick = True
        '
        'gcolStatus
        '
        Me.gcolStatus.AppearanceCell.Options.UseTextOptions = True
        Me.gcolStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolStatus.Caption = "Status"
        Me.gcolStatus.FieldName = "Status"
        Me.gcolStatus.Name = "gcolStatus"
        Me.gcolStatus.OptionsColumn.AllowEdit = False
        Me.gcolStatus.Visible = True
        Me.gcolStatus.VisibleIndex = 4
        '
        'gcolBookedDate
        '
        Me.gcolBookedDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcolBookedDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolBookedDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolBookedDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolBookedDate.Caption = "Date Booked"
        Me.gcolBookedDate.FieldName = "BookedDate"
        Me.gcolBookedDate.Name = "gcolBookedDate"
        Me.gcolBookedDate.Visible = True
        Me.gcolBookedDate.VisibleIndex = 5
        Me.gcolBookedDate.Width = 89
        '
        'gcolLink
        '
        Me.gcolLink.Caption = "Link to booking"
        Me.gcolLink.ColumnEdit = Me.btnLink
        Me.gcolLink.Name = "gcolLink"
        Me.gcolLink.OptionsFilter.AllowAutoFilter = False
        Me.gcolLink.OptionsFilter.AllowFilter = False
        Me.gcolLink.Visible = True
        Me.gcolLink.VisibleIndex = 6
        Me.gcolLink.Width = 50
        '
        'btnLink
        '
        Me.btnLink.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnLink.Name = "btnLink"
        Me.btnLink.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'gcolGLAmount
        '
        Me.gcolGLAmount.AppearanceCell.Options.UseTextOptions = True
        Me.gcolGLAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolGLAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolGLAmount.Caption = "Claim Amount"
        Me.gcolGLAmount.DisplayFormat.FormatString = "c"
        Me.gcolGLAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcolGLAmount.FieldName = "GLAmount"
        Me.gcolGLAmount.Name = "gcolGLAmount"
        Me.gcolGLAmount.OptionsColumn.AllowEdit = False
        Me.gcolGLAmount.Visible = True
        Me.gcolGLAmount.VisibleIndex = 7
        Me.gcolGLAmount.Width = 84
        '
        'gcolRebateAmount
        '
        Me.gcolRebateAmount.Caption = "Rebate Amount"
        Me.gcolRebateAmount.DisplayFormat.FormatString = "c"
        Me.gcolRebateAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcolRebateAmount.FieldName = "RebateAmount"
        Me.gcolRebateAmount.Name = "gcolRebateAmount"
        Me.gcolRebateAmount.Visible = True
        Me.gcolRebateAmount.VisibleIndex = 8
        '
        'gcolNoClaimItems
        '
        Me.gcolNoClaimItems.Caption = "No. Claim Items"
        Me.gcolNoClaimItems.FieldName = "NoClaimItems"
        Me.gcolNoClaimItems.Name = "gcolNoClaimItems"
        Me.gcolNoClaimItems.Visible = True
        Me.gcolNoClaimItems.VisibleIndex = 10
        '
        'gcolPractitioner
        '
        Me.gcolPractitioner.FieldName = "Practitioner"
        Me.gcolPractitioner.Name = "gcolPractitioner"
        Me.gcolPractitioner.OptionsColumn.AllowEdit = False
        Me.gcolPractitioner.Visible = True
        Me.gcolPractitioner.VisibleIndex = 11
        '
        'gcolLocation
        '
        Me.gcolLocation.FieldName = "Location"
        Me.gcolLocation.Name = "gcolLocation"
        Me.gcolLocation.OptionsColumn.AllowEdit = False
        Me.gcolLocation.Visible = True
        Me.gcolLocation.VisibleIndex = 9
        '
        'gcolHealthFund
        '
        Me.gcolHealthFund.Caption = "Health Fund"
        Me.gcolHealthFund.FieldName = "HealthFund"
        Me.gcolHealthFund.Name = "gcolHealthFund"
        Me.gcolHealthFund.Visible = True
        Me.gcolHealthFund.VisibleIndex = 12
        '
        'btnLinkDisabled
        '
        Me.btnLinkDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "N/A", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.btnLinkDisabled.Name = "btnLinkDisabled"
        Me.btnLinkDisabled.ReadOnly = True
        Me.btnLinkDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkAutoFilter)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.grdQuotes)
        Me.LayoutControl1.Controls.Add(Me.btnLoad)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.LayoutControl1.LayoutVersion = "2.21"
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1192, 735)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkAutoFilter
        '
        Me.chkAutoFilter.Location = New System.Drawing.Point(15, 101)
        Me.chkAutoFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAutoFilter.Name = "chkAutoFilter"
        Me.chkAutoFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkAutoFilter.Size = New System.Drawing.Size(156, 20)
        Me.chkAutoFilter.StyleController = Me.LayoutControl1
        Me.chkAutoFilter.TabIndex = 23
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(1042, 53)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 27)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(750, 53)
        Me.btnPrintPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(114, 27)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 16
        Me.btnPrintPreview.Text = "Preview"
        Me.btnPrintPreview.ToolTip = "Print Preview"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(870, 53)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(114, 27)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "Print"
        Me.btnPrint.ToolTip = "Print"
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(65, 53)
        Me.dteFrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(199, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 7
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(305, 53)
        Me.dteTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(199, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 6
        '
        'btnLoad
        '
        Me.btnLoad.Image = My.Resources.Resources.next_16
        Me.btnLoad.Location = New System.Drawing.Point(510, 53)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(114, 27)
        Me.btnLoad.StyleController = Me.LayoutControl1
        Me.btnLoad.TabIndex = 5
        Me.btnLoad.Text = "Go"
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.Location = New System.Drawing.Point(630, 53)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(114, 27)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 8
        Me.btnExcel.Text = "Excel"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(392, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(98, 35)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup3, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1192, 735)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdQuotes
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1168, 599)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Quote Report"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1168, 86)
        Me.LayoutControlGroup3.Text = "Quote Report: Select the dates you wish to view and click 'Go'"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dteTo
        Me.LayoutControlItem3.CustomizationFormText = "To..."
        Me.LayoutControlItem3.Location = New System.Drawing.Point(240, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 33)
        Me.LayoutControlItem3.Text = "To"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(30, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnLoad
        Me.LayoutControlItem2.CustomizationFormText = "Load data"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem2.Text = "Load data"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dteFrom
        Me.LayoutControlItem4.CustomizationFormText = "From..."
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 33)
        Me.LayoutControlItem4.Text = "From"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(30, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExcel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(600, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnPrintPreview
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(720, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnPrint
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(840, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnClose
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(1012, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(126, 33)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(960, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(52, 33)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkAutoFilter
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(162, 26)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(162, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(1168, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'QuoteReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 735)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "QuoteReport"
        Me.Text = "Quote Summary"
        CType(Me.grdQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.glnkTransactionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLinkDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkAutoFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdQuotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gvQuotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents glnkTransactionID As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents chkAutoFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gcolGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolGLTransactionDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolGLAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolBookedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolClientFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolClientLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolRebateAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolNoClaimItems As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolHealthFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolLink As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnLink As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnLinkDisabled As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
End Namespace
