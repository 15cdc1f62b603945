Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountItemsView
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdAccountItems = New DevExpress.XtraGrid.GridControl()
        Me.gvAccountItems = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemLongDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGSTApplicable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsConsultationType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSaleable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSellPriceIncludesGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddAccount = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdAccountItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccountItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.grdAccountItems)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(403, 338)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdAccountItems
        '
        Me.grdAccountItems.Location = New System.Drawing.Point(7, 7)
        Me.grdAccountItems.MainView = Me.gvAccountItems
        Me.grdAccountItems.Name = "grdAccountItems"
        Me.grdAccountItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddAccount})
        Me.grdAccountItems.Size = New System.Drawing.Size(390, 325)
        Me.grdAccountItems.TabIndex = 4
        Me.grdAccountItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAccountItems})
        '
        'gvAccountItems
        '
        Me.gvAccountItems.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvAccountItems.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAccountItems.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvAccountItems.Appearance.GroupRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvAccountItems.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvAccountItems.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemGUID, Me.colItemCode, Me.colItemDescription, Me.colItemLongDescription, Me.colItemSellPrice, Me.colGSTApplicable, Me.colIsConsultationType, Me.colIsSaleable, Me.colSellPriceIncludesGST, Me.colAccountName})
        Me.gvAccountItems.GridControl = Me.grdAccountItems
        Me.gvAccountItems.GroupCount = 1
        Me.gvAccountItems.Name = "gvAccountItems"
        Me.gvAccountItems.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAccountItems.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAccountItems.OptionsView.EnableAppearanceOddRow = True
        Me.gvAccountItems.OptionsView.ShowGroupPanel = False
        Me.gvAccountItems.PaintStyleName = "Skin"
        Me.gvAccountItems.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAccountName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colItemGUID
        '
        Me.colItemGUID.Caption = "Item GUID"
        Me.colItemGUID.FieldName = "ItemGUID"
        Me.colItemGUID.Name = "colItemGUID"
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "Item Code"
        Me.colItemCode.FieldName = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.Visible = True
        Me.colItemCode.VisibleIndex = 0
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Item Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 1
        '
        'colItemLongDescription
        '
        Me.colItemLongDescription.Caption = "Item Long Description"
        Me.colItemLongDescription.FieldName = "ItemLongDescription"
        Me.colItemLongDescription.Name = "colItemLongDescription"
        '
        'colItemSellPrice
        '
        Me.colItemSellPrice.Caption = "Item Sell Price"
        Me.colItemSellPrice.FieldName = "ItemSellPrice"
        Me.colItemSellPrice.Name = "colItemSellPrice"
        Me.colItemSellPrice.Visible = True
        Me.colItemSellPrice.VisibleIndex = 2
        '
        'colGSTApplicable
        '
        Me.colGSTApplicable.Caption = "GSTApplicable"
        Me.colGSTApplicable.FieldName = "GSTApplicable"
        Me.colGSTApplicable.Name = "colGSTApplicable"
        '
        'colIsConsultationType
        '
        Me.colIsConsultationType.Caption = "Is Consultation Type"
        Me.colIsConsultationType.FieldName = "IsConsultationType"
        Me.colIsConsultationType.Name = "colIsConsultationType"
        '
        'colIsSaleable
        '
        Me.colIsSaleable.Caption = "Is Saleable"
        Me.colIsSaleable.FieldName = "IsSaleable"
        Me.colIsSaleable.Name = "colIsSaleable"
        '
        'colSellPriceIncludesGST
        '
        Me.colSellPriceIncludesGST.Caption = "Sell Price Includes GST"
        Me.colSellPriceIncludesGST.FieldName = "SellPriceIncludesGST"
        Me.colSellPriceIncludesGST.Name = "colSellPriceIncludesGST"
        '
        'colAccountName
        '
        Me.colAccountName.Caption = "Category"
        Me.colAccountName.FieldName = "AccountName"
        Me.colAccountName.Name = "colAccountName"
        Me.colAccountName.Visible = True
        Me.colAccountName.VisibleIndex = 3
        '
        'ddAccount
        '
        Me.ddAccount.AutoHeight = False
        Me.ddAccount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddAccount.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountName", "Category", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None)})
        Me.ddAccount.DisplayMember = "AccountName"
        Me.ddAccount.Name = "ddAccount"
        Me.ddAccount.NullText = "<No Category>"
        Me.ddAccount.ValueMember = "AccountGUID"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(403, 338)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdAccountItems
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(401, 336)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'AccountItemsView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "AccountItemsView"
        Me.Size = New System.Drawing.Size(403, 338)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdAccountItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAccountItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdAccountItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAccountItems As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemLongDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSTApplicable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsConsultationType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsSaleable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSellPriceIncludesGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddAccount As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAccountName As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
