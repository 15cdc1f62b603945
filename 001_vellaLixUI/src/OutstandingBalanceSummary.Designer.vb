Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutstandingBalanceSummary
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutstandingBalanceSummary))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colTotalAmountOutstanding1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.grdOustandingBalanceReport = New DevExpress.XtraGrid.GridControl()
        Me.gvOutstandingBalanceMonthly = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClientList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colGoToClient1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGoToClient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOustandingBalanceReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOutstandingBalanceMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClientList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colTotalAmountOutstanding1
        '
        Me.colTotalAmountOutstanding1.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalAmountOutstanding1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTotalAmountOutstanding1.AppearanceHeader.Options.UseTextOptions = True
        Me.colTotalAmountOutstanding1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTotalAmountOutstanding1.Caption = "Total Amount"
        Me.colTotalAmountOutstanding1.ColumnEdit = Me.txtCurrency
        Me.colTotalAmountOutstanding1.FieldName = "Outstanding"
        Me.colTotalAmountOutstanding1.Name = "colTotalAmountOutstanding1"
        Me.colTotalAmountOutstanding1.OptionsColumn.ReadOnly = True
        Me.colTotalAmountOutstanding1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Outstanding", "{0:c}")})
        Me.colTotalAmountOutstanding1.Visible = True
        Me.colTotalAmountOutstanding1.VisibleIndex = 1
        Me.colTotalAmountOutstanding1.Width = 106
        '
        'txtCurrency
        '
        Me.txtCurrency.AutoHeight = False
        Me.txtCurrency.DisplayFormat.FormatString = "c"
        Me.txtCurrency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCurrency.Mask.EditMask = "c"
        Me.txtCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCurrency.Mask.SaveLiteral = False
        Me.txtCurrency.Mask.UseMaskAsDisplayFormat = True
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.NullText = "0"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'btnLoad
        '
        Me.btnLoad.Image = My.Resources.invoice_clock_16
        Me.btnLoad.Location = New System.Drawing.Point(12, 38)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(276, 22)
        Me.btnLoad.StyleController = Me.LayoutControl1
        Me.btnLoad.TabIndex = 8
        Me.btnLoad.Text = "Display Clients"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.btnLoad)
        Me.LayoutControl1.Controls.Add(Me.grdOustandingBalanceReport)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(950, 524)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(676, 64)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(262, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(810, 38)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(128, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.Image = My.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(676, 38)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(130, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Image = My.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(810, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(128, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        '
        'grdOustandingBalanceReport
        '
        Me.grdOustandingBalanceReport.Location = New System.Drawing.Point(12, 87)
        Me.grdOustandingBalanceReport.MainView = Me.gvOutstandingBalanceMonthly
        Me.grdOustandingBalanceReport.Name = "grdOustandingBalanceReport"
        Me.grdOustandingBalanceReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClientList, Me.btnGoToClient, Me.txtCurrency})
        Me.grdOustandingBalanceReport.Size = New System.Drawing.Size(926, 425)
        Me.grdOustandingBalanceReport.TabIndex = 0
        Me.grdOustandingBalanceReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOutstandingBalanceMonthly})
        '
        'gvOutstandingBalanceMonthly
        '
        Me.gvOutstandingBalanceMonthly.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID1, Me.colTotalAmountOutstanding1, Me.colGoToClient1})
        GridFormatRule1.Column = Me.colTotalAmountOutstanding1
        GridFormatRule1.ColumnApplyTo = Me.colTotalAmountOutstanding1
        GridFormatRule1.Name = "TotalInCredit"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.PredefinedName = "Green Fill, Green Text"
        FormatConditionRuleValue1.Value1 = 0.0R
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.colTotalAmountOutstanding1
        GridFormatRule2.ColumnApplyTo = Me.colTotalAmountOutstanding1
        GridFormatRule2.Name = "TotalInDebit"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue2.PredefinedName = "Red Fill, Red Text"
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvOutstandingBalanceMonthly.FormatRules.Add(GridFormatRule1)
        Me.gvOutstandingBalanceMonthly.FormatRules.Add(GridFormatRule2)
        Me.gvOutstandingBalanceMonthly.GridControl = Me.grdOustandingBalanceReport
        Me.gvOutstandingBalanceMonthly.Name = "gvOutstandingBalanceMonthly"
        Me.gvOutstandingBalanceMonthly.OptionsCustomization.AllowFilter = False
        Me.gvOutstandingBalanceMonthly.OptionsLayout.LayoutVersion = "3.5"
        Me.gvOutstandingBalanceMonthly.OptionsLayout.StoreAllOptions = True
        Me.gvOutstandingBalanceMonthly.OptionsLayout.StoreAppearance = True
        Me.gvOutstandingBalanceMonthly.OptionsView.EnableAppearanceEvenRow = True
        Me.gvOutstandingBalanceMonthly.OptionsView.EnableAppearanceOddRow = True
        Me.gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvOutstandingBalanceMonthly.OptionsView.ShowFooter = True
        Me.gvOutstandingBalanceMonthly.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvOutstandingBalanceMonthly.OptionsView.ShowGroupPanel = False
        Me.gvOutstandingBalanceMonthly.ViewCaption = "Outstanding Balance Report"
        '
        'colClientGUID1
        '
        Me.colClientGUID1.Caption = "Client/Third Party"
        Me.colClientGUID1.ColumnEdit = Me.ddClientList
        Me.colClientGUID1.FieldName = "ClientGUID"
        Me.colClientGUID1.Name = "colClientGUID1"
        Me.colClientGUID1.OptionsColumn.ReadOnly = True
        Me.colClientGUID1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", "Count: {0}")})
        Me.colClientGUID1.Visible = True
        Me.colClientGUID1.VisibleIndex = 0
        Me.colClientGUID1.Width = 95
        '
        'ddClientList
        '
        Me.ddClientList.AutoHeight = False
        Me.ddClientList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ddClientList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "ClientFirstLastName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "ClientLastFirstName", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddClientList.Name = "ddClientList"
        Me.ddClientList.NullText = ""
        '
        'colGoToClient1
        '
        Me.colGoToClient1.AppearanceHeader.Options.UseTextOptions = True
        Me.colGoToClient1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGoToClient1.Caption = "Go to Client Invoice details..."
        Me.colGoToClient1.ColumnEdit = Me.btnGoToClient
        Me.colGoToClient1.Name = "colGoToClient1"
        Me.colGoToClient1.Visible = True
        Me.colGoToClient1.VisibleIndex = 2
        Me.colGoToClient1.Width = 103
        '
        'btnGoToClient
        '
        Me.btnGoToClient.AutoHeight = False
        Me.btnGoToClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnGoToClient.Name = "btnGoToClient"
        Me.btnGoToClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(276, 22)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "This report lists all Clients with an Oustanding balance"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Image = My.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(676, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(130, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 2
        Me.btnPrintPreview.Text = "Preview"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(950, 524)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdOustandingBalanceReport
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(930, 429)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnLoad
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnPrintPreview
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(664, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExcel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(664, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnPrint
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(798, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnClose
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(798, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkFilter
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(664, 52)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(266, 23)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(266, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(266, 23)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 52)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(280, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(280, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(280, 23)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(280, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(384, 75)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OutstandingBalanceSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 524)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "OutstandingBalanceSummary"
        Me.Text = "Outstanding Balance Summary Report"
        CType(Me.txtCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOustandingBalanceReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOutstandingBalanceMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClientList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdOustandingBalanceReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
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
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents ddClientList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnGoToClient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtCurrency As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gvOutstandingBalanceMonthly As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalAmountOutstanding1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGoToClient1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
