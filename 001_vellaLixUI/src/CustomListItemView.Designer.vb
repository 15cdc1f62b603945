Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomListItemView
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
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCustomListItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListGuid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCustomList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCustomListItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCustomList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddCustomList})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCustomListItemGUID, Me.colCustomListGuid, Me.colCustomListItemDescription})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colCustomListItemGUID
        '
        Me.colCustomListItemGUID.Caption = "CustomListItemGUID"
        Me.colCustomListItemGUID.FieldName = "CustomListItemGUID"
        Me.colCustomListItemGUID.Name = "colCustomListItemGUID"
        '
        'colCustomListGuid
        '
        Me.colCustomListGuid.Caption = "Custom List"
        Me.colCustomListGuid.ColumnEdit = Me.ddCustomList
        Me.colCustomListGuid.FieldName = "CustomListGUID"
        Me.colCustomListGuid.Name = "colCustomListGuid"
        Me.colCustomListGuid.Visible = True
        Me.colCustomListGuid.VisibleIndex = 0
        Me.colCustomListGuid.Width = 170
        '
        'ddCustomList
        '
        Me.ddCustomList.AutoHeight = False
        Me.ddCustomList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddCustomList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListDescription", "Name2", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddCustomList.DisplayMember = "CustomListDescription"
        Me.ddCustomList.Name = "ddCustomList"
        Me.ddCustomList.NullText = "<Select a list>"
        Me.ddCustomList.ShowHeader = False
        Me.ddCustomList.ValueMember = "CustomListGUID"
        '
        'colCustomListItemDescription
        '
        Me.colCustomListItemDescription.Caption = "Custom List Item Description"
        Me.colCustomListItemDescription.FieldName = "ItemName"
        Me.colCustomListItemDescription.Name = "colCustomListItemDescription"
        Me.colCustomListItemDescription.Visible = True
        Me.colCustomListItemDescription.VisibleIndex = 1
        Me.colCustomListItemDescription.Width = 394
        '
        'CustomListItemView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "CustomListItemView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCustomList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCustomListItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListGuid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCustomList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCustomListItemDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
