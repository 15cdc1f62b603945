Imports DevExpress.XtraLayout

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HIServiceErrorLogReport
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HIServiceErrorLogReport))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnGetData = New DevExpress.XtraEditors.SimpleButton()
        Me.rgrpLastApptDate = New DevExpress.XtraEditors.RadioGroup()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.grdClients = New DevExpress.XtraGrid.GridControl()
        Me.gvAuditLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHIServiceGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSentMessageID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkMailingList = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.colReceivedMessageID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgrpLastApptDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAuditLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMailingList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnGetData)
        Me.LayoutControl1.Controls.Add(Me.rgrpLastApptDate)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.grdClients)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(748, 516)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(554, 94)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(170, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 12
        '
        'btnGetData
        '
        Me.btnGetData.Location = New System.Drawing.Point(554, 65)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(170, 22)
        Me.btnGetData.StyleController = Me.LayoutControl1
        Me.btnGetData.TabIndex = 9
        Me.btnGetData.Text = "Get data..."
        '
        'rgrpLastApptDate
        '
        Me.rgrpLastApptDate.EditValue = 1
        Me.rgrpLastApptDate.Location = New System.Drawing.Point(57, 65)
        Me.rgrpLastApptDate.Name = "rgrpLastApptDate"
        Me.rgrpLastApptDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Last Month"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Last 3 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Last 6 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(12, "Last 12 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All")})
        Me.rgrpLastApptDate.Size = New System.Drawing.Size(493, 25)
        Me.rgrpLastApptDate.StyleController = Me.LayoutControl1
        Me.rgrpLastApptDate.TabIndex = 8
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.Location = New System.Drawing.Point(502, 482)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(140, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.excel16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.excel16
        ToolTipTitleItem1.Text = "Export to Excel"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Exports the list as shown above."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnExcel.SuperTip = SuperToolTip1
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "Output to Excel"
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.cancel_16
        Me.btnClose.Location = New System.Drawing.Point(646, 482)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Cancel"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = My.Resources.Resources.printer_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(360, 482)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(138, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 5
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'grdClients
        '
        Me.grdClients.DataMember = "Client"
        Me.grdClients.Location = New System.Drawing.Point(24, 117)
        Me.grdClients.MainView = Me.gvAuditLog
        Me.grdClients.Name = "grdClients"
        Me.grdClients.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkMailingList})
        Me.grdClients.Size = New System.Drawing.Size(700, 349)
        Me.grdClients.TabIndex = 4
        Me.grdClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAuditLog})
        '
        'gvAuditLog
        '
        Me.gvAuditLog.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.Empty.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvAuditLog.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvAuditLog.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.EvenRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvAuditLog.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvAuditLog.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.gvAuditLog.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.gvAuditLog.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.gvAuditLog.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvAuditLog.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvAuditLog.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvAuditLog.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvAuditLog.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.OddRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.OddRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.OddRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvAuditLog.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.gvAuditLog.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.gvAuditLog.Appearance.Preview.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.Preview.Options.UseFont = True
        Me.gvAuditLog.Appearance.Preview.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvAuditLog.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.Row.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.Row.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvAuditLog.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.gvAuditLog.Appearance.SelectedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvAuditLog.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.gvAuditLog.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvAuditLog.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvAuditLog.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.gvAuditLog.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvAuditLog.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvAuditLog.Appearance.VertLine.Options.UseBackColor = True
        Me.gvAuditLog.BestFitMaxRowCount = 100
        Me.gvAuditLog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHIServiceGUID, Me.colTimestamp, Me.colNumber, Me.colMessage, Me.colSentMessageID, Me.colReceivedMessageID, Me.colBatchID})
        Me.gvAuditLog.CustomizationFormBounds = New System.Drawing.Rectangle(586, 489, 216, 178)
        Me.gvAuditLog.GridControl = Me.grdClients
        Me.gvAuditLog.Name = "gvAuditLog"
        Me.gvAuditLog.OptionsBehavior.Editable = False
        Me.gvAuditLog.OptionsView.ColumnAutoWidth = False
        Me.gvAuditLog.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAuditLog.OptionsView.EnableAppearanceOddRow = True
        Me.gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvAuditLog.OptionsView.ShowAutoFilterRow = True
        Me.gvAuditLog.OptionsView.ShowFooter = True
        Me.gvAuditLog.OptionsView.ShowGroupPanel = False
        '
        'colHIServiceGUID
        '
        Me.colHIServiceGUID.Caption = "HIServiceGUID"
        Me.colHIServiceGUID.FieldName = "HIServiceGUID"
        Me.colHIServiceGUID.Name = "colHIServiceGUID"
        '
        'colTimestamp
        '
        Me.colTimestamp.Caption = "Timestamp"
        Me.colTimestamp.DisplayFormat.FormatString = "g"
        Me.colTimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTimestamp.FieldName = "Timestamp"
        Me.colTimestamp.Name = "colTimestamp"
        Me.colTimestamp.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colTimestamp.Visible = True
        Me.colTimestamp.VisibleIndex = 0
        '
        'colNumber
        '
        Me.colNumber.Caption = "Number"
        Me.colNumber.FieldName = "Number"
        Me.colNumber.Name = "colNumber"
        Me.colNumber.Visible = True
        Me.colNumber.VisibleIndex = 1
        '
        'colSentMessageID
        '
        Me.colSentMessageID.Caption = "Sent Message ID"
        Me.colSentMessageID.FieldName = "SentMessageID"
        Me.colSentMessageID.Name = "colSentMessageID"
        Me.colSentMessageID.Visible = True
        Me.colSentMessageID.VisibleIndex = 3
        '
        'colMessage
        '
        Me.colMessage.Caption = "Message"
        Me.colMessage.FieldName = "Message"
        Me.colMessage.Name = "colMessage"
        Me.colMessage.Visible = True
        Me.colMessage.VisibleIndex = 2
        '
        'chkMailingList
        '
        Me.chkMailingList.AutoHeight = False
        Me.chkMailingList.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.chkMailingList.Name = "chkMailingList"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(748, 516)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnPrintPreview
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(348, 470)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(142, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnClose
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(634, 470)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnExcel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(490, 470)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(144, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 470)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(348, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.BulkEdit_32
        Me.LayoutControlGroup2.CustomizationFormText = "Client Details... All Clients Shown here. The list can be filtered or sorted and " &
    "Exported to Excel or Printed.  Options in Print Preview include saving as PDF or" &
    " in other formats."
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(728, 470)
        Me.LayoutControlGroup2.Text = "HI Service error log for the selected period are shown here. The list can be filt" &
    "ered or sorted and Exported to Excel or Printed.  Options in Print Preview inclu" &
    "de saving as PDF or in other formats. "
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LayoutControlItem1.Control = Me.grdClients
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(704, 353)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.rgrpLastApptDate
        Me.LayoutControlItem5.CustomizationFormText = "Last Appt"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(530, 29)
        Me.LayoutControlItem5.Text = "Period"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnGetData
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(530, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(174, 29)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkFilter
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(530, 29)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(174, 23)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 29)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(530, 23)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'colReceivedMessageID
        '
        Me.colReceivedMessageID.Caption = "Received Message ID"
        Me.colReceivedMessageID.FieldName = "ReceivedMessageID"
        Me.colReceivedMessageID.Name = "colReceivedMessageID"
        Me.colReceivedMessageID.Visible = True
        Me.colReceivedMessageID.VisibleIndex = 4
        '
        'colBatchID
        '
        Me.colBatchID.Caption = "Batch ID"
        Me.colBatchID.FieldName = "BatchID"
        Me.colBatchID.Name = "colBatchID"
        Me.colBatchID.Visible = True
        Me.colBatchID.VisibleIndex = 5
        '
        'HIServiceErrorLogReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 516)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "HIServiceErrorLogReport"
        Me.Text = "HI Service Error Log"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgrpLastApptDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAuditLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMailingList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As LayoutControl
    Friend WithEvents LayoutControlGroup1 As LayoutControlGroup
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAuditLog As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As LayoutControlItem
    Friend WithEvents LayoutControlItem2 As LayoutControlItem
    Friend WithEvents LayoutControlItem3 As LayoutControlItem
    Friend WithEvents LayoutControlItem4 As LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As EmptySpaceItem
    Friend WithEvents colHIServiceGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup2 As LayoutControlGroup
    Friend WithEvents btnGetData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgrpLastApptDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem5 As LayoutControlItem
    Friend WithEvents LayoutControlItem6 As LayoutControlItem
    Friend WithEvents chkMailingList As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As EmptySpaceItem
    Friend WithEvents colNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSentMessageID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceivedMessageID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBatchID As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
