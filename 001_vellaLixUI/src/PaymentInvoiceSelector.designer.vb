Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentInvoiceSelector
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
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Me.colAllocated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.grdOutstandingInvoices = New DevExpress.XtraGrid.GridControl()
        Me.gvOutstandingInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicareNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSLK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDVANumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNDISNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOutstandingAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SelectCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdOutstandingInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOutstandingInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colAllocated
        '
        Me.colAllocated.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAllocated.AppearanceCell.Options.UseFont = True
        Me.colAllocated.AppearanceCell.Options.UseTextOptions = True
        Me.colAllocated.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAllocated.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAllocated.AppearanceHeader.Options.UseFont = True
        Me.colAllocated.AppearanceHeader.Options.UseTextOptions = True
        Me.colAllocated.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAllocated.Caption = "Allocated"
        Me.colAllocated.DisplayFormat.FormatString = "c"
        Me.colAllocated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAllocated.FieldName = "Allocated"
        Me.colAllocated.Name = "colAllocated"
        Me.colAllocated.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Allocated", "{0:c}")})
        Me.colAllocated.Visible = True
        Me.colAllocated.VisibleIndex = 5
        Me.colAllocated.Width = 127
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.grdOutstandingInvoices)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(945, 294)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(612, 237)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(303, 27)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 92
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(30, 237)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(576, 27)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 91
        Me.btnOK.Text = "&OK"
        '
        'grdOutstandingInvoices
        '
        Me.grdOutstandingInvoices.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.grdOutstandingInvoices.Location = New System.Drawing.Point(30, 53)
        Me.grdOutstandingInvoices.MainView = Me.gvOutstandingInvoices
        Me.grdOutstandingInvoices.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdOutstandingInvoices.Name = "grdOutstandingInvoices"
        Me.grdOutstandingInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SelectCheckEdit})
        Me.grdOutstandingInvoices.Size = New System.Drawing.Size(885, 178)
        Me.grdOutstandingInvoices.TabIndex = 90
        Me.grdOutstandingInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOutstandingInvoices})
        '
        'gvOutstandingInvoices
        '
        Me.gvOutstandingInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGLGUID, Me.colClientName, Me.colMedicareNo, Me.colClientID, Me.colSLK, Me.colDVANumber, Me.colNDISNumber, Me.colGLID, Me.colTransactionDate, Me.colInvoiceTotal, Me.colOutstandingAmount, Me.colAllocated, Me.colSelected})
        GridFormatRule1.Column = Me.colAllocated
        GridFormatRule1.ColumnApplyTo = Me.colAllocated
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleExpression1.Expression = "[Allocated] < [OutstandingBalance]"
        FormatConditionRuleExpression1.PredefinedName = "Green Fill, Green Text"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Column = Me.colAllocated
        GridFormatRule2.ColumnApplyTo = Me.colAllocated
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleExpression2.Expression = "[Allocated] >= [OutstandingBalance]"
        FormatConditionRuleExpression2.PredefinedName = "Red Fill, Red Text"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.gvOutstandingInvoices.FormatRules.Add(GridFormatRule1)
        Me.gvOutstandingInvoices.FormatRules.Add(GridFormatRule2)
        Me.gvOutstandingInvoices.GridControl = Me.grdOutstandingInvoices
        Me.gvOutstandingInvoices.Name = "gvOutstandingInvoices"
        Me.gvOutstandingInvoices.OptionsCustomization.AllowFilter = False
        Me.gvOutstandingInvoices.OptionsView.EnableAppearanceEvenRow = True
        Me.gvOutstandingInvoices.OptionsView.EnableAppearanceOddRow = True
        Me.gvOutstandingInvoices.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvOutstandingInvoices.OptionsView.ShowFooter = True
        Me.gvOutstandingInvoices.OptionsView.ShowGroupPanel = False
        '
        'colGLGUID
        '
        Me.colGLGUID.Caption = "GLGUID"
        Me.colGLGUID.FieldName = "InvoiceGUID"
        Me.colGLGUID.Name = "colGLGUID"
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client Name"
        Me.colClientName.FieldName = "ClientName"
        Me.colClientName.Name = "colClientName"
        '
        'colMedicareNo
        '
        Me.colMedicareNo.Caption = "Medicare No"
        Me.colMedicareNo.FieldName = "MedicareNo"
        Me.colMedicareNo.Name = "colMedicareNo"
        '
        'colClientID
        '
        Me.colClientID.Caption = "Client ID"
        Me.colClientID.FieldName = "ClientID"
        Me.colClientID.Name = "colClientID"
        '
        'colSLK
        '
        Me.colSLK.Caption = "SLK"
        Me.colSLK.FieldName = "SLK"
        Me.colSLK.Name = "colSLK"
        '
        'colDVANumber
        '
        Me.colDVANumber.Caption = "DVA Number"
        Me.colDVANumber.FieldName = "DVANumber"
        Me.colDVANumber.Name = "colDVANumber"
        '
        'colNDISNumber
        '
        Me.colNDISNumber.Caption = "NDIS Number"
        Me.colNDISNumber.FieldName = "NDISNumber"
        Me.colNDISNumber.Name = "colNDISNumber"
        '
        'colGLID
        '
        Me.colGLID.AppearanceCell.Options.UseTextOptions = True
        Me.colGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGLID.AppearanceHeader.Options.UseTextOptions = True
        Me.colGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGLID.Caption = "Inv. No."
        Me.colGLID.FieldName = "InvoiceID"
        Me.colGLID.Name = "colGLID"
        Me.colGLID.OptionsColumn.AllowEdit = False
        Me.colGLID.Visible = True
        Me.colGLID.VisibleIndex = 0
        Me.colGLID.Width = 104
        '
        'colTransactionDate
        '
        Me.colTransactionDate.AppearanceCell.Options.UseTextOptions = True
        Me.colTransactionDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTransactionDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colTransactionDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTransactionDate.Caption = "Date"
        Me.colTransactionDate.FieldName = "InvoiceDate"
        Me.colTransactionDate.Name = "colTransactionDate"
        Me.colTransactionDate.OptionsColumn.AllowEdit = False
        Me.colTransactionDate.Visible = True
        Me.colTransactionDate.VisibleIndex = 1
        Me.colTransactionDate.Width = 103
        '
        'colInvoiceTotal
        '
        Me.colInvoiceTotal.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceTotal.Caption = "Invoice Total"
        Me.colInvoiceTotal.DisplayFormat.FormatString = "c"
        Me.colInvoiceTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceTotal.FieldName = "InvoiceAmount"
        Me.colInvoiceTotal.Name = "colInvoiceTotal"
        Me.colInvoiceTotal.Visible = True
        Me.colInvoiceTotal.VisibleIndex = 2
        Me.colInvoiceTotal.Width = 110
        '
        'colOutstandingAmount
        '
        Me.colOutstandingAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colOutstandingAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOutstandingAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colOutstandingAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOutstandingAmount.Caption = "Outstanding Balance"
        Me.colOutstandingAmount.DisplayFormat.FormatString = "c"
        Me.colOutstandingAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOutstandingAmount.FieldName = "OutstandingBalance"
        Me.colOutstandingAmount.Name = "colOutstandingAmount"
        Me.colOutstandingAmount.OptionsColumn.AllowEdit = False
        Me.colOutstandingAmount.Visible = True
        Me.colOutstandingAmount.VisibleIndex = 3
        Me.colOutstandingAmount.Width = 169
        '
        'colSelected
        '
        Me.colSelected.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colSelected.AppearanceHeader.Options.UseFont = True
        Me.colSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.colSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSelected.Caption = "Select"
        Me.colSelected.ColumnEdit = Me.SelectCheckEdit
        Me.colSelected.FieldName = "Selected"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.Visible = True
        Me.colSelected.VisibleIndex = 4
        Me.colSelected.Width = 131
        '
        'SelectCheckEdit
        '
        Me.SelectCheckEdit.AutoHeight = False
        Me.SelectCheckEdit.Name = "SelectCheckEdit"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(945, 294)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Select an Invoice and click OK..."
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(921, 270)
        Me.LayoutControlGroup2.Text = "Select an Invoice and click OK..."
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdOutstandingInvoices
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(891, 184)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(582, 33)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(582, 184)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(309, 33)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'PaymentInvoiceSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(945, 294)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PaymentInvoiceSelector"
        Me.Text = "Invoice Selector"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdOutstandingInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOutstandingInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdOutstandingInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOutstandingInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOutstandingAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SelectCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colInvoiceTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAllocated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicareNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSLK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDVANumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNDISNumber As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
