Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomListFieldView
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
        Me.colCustomListGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMultiSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListFieldGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPerConsult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShowCheckbox1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckbox1Title = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShowCheckbox2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckbox2Title = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShowNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShowDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCustomList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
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
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 60
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCustomListFieldGUID, Me.colCustomListFieldName, Me.colCustomListGUID, Me.colPerConsult, Me.colMultiSelect, Me.colShowCheckbox1, Me.colCheckbox1Title, Me.colShowCheckbox2, Me.colCheckbox2Title, Me.colShowNotes, Me.colShowDate})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colCustomListGUID
        '
        Me.colCustomListGUID.Caption = "Custom List"
        Me.colCustomListGUID.ColumnEdit = Me.ddCustomList
        Me.colCustomListGUID.FieldName = "CustomListGUID"
        Me.colCustomListGUID.Name = "colCustomListGUID"
        Me.colCustomListGUID.Visible = True
        Me.colCustomListGUID.VisibleIndex = 9
        '
        'colMultiSelect
        '
        Me.colMultiSelect.Caption = "Multi Select"
        Me.colMultiSelect.FieldName = "MultiSelect"
        Me.colMultiSelect.Name = "colMultiSelect"
        Me.colMultiSelect.ToolTip = "Allow multiple items to be selected from this list"
        Me.colMultiSelect.Visible = True
        Me.colMultiSelect.VisibleIndex = 1
        '
        'colCustomListFieldName
        '
        Me.colCustomListFieldName.Caption = "Field Name (shown in Customisation form)"
        Me.colCustomListFieldName.FieldName = "CustomListFieldName"
        Me.colCustomListFieldName.Name = "colCustomListFieldName"
        Me.colCustomListFieldName.Visible = True
        Me.colCustomListFieldName.VisibleIndex = 0
        '
        'colCustomListFieldGUID
        '
        Me.colCustomListFieldGUID.Caption = "CustomListFieldGUID"
        Me.colCustomListFieldGUID.FieldName = "CustomListFieldGUID"
        Me.colCustomListFieldGUID.Name = "colCustomListFieldGUID"
        '
        'colPerConsult
        '
        Me.colPerConsult.Caption = "New Record Per Consult"
        Me.colPerConsult.FieldName = "PerConsult"
        Me.colPerConsult.Name = "colPerConsult"
        Me.colPerConsult.ToolTip = "1 record per Consultation"
        Me.colPerConsult.Visible = True
        Me.colPerConsult.VisibleIndex = 2
        '
        'colShowCheckbox1
        '
        Me.colShowCheckbox1.Caption = "Show Checkbox 1"
        Me.colShowCheckbox1.FieldName = "ShowCheckbox1"
        Me.colShowCheckbox1.Name = "colShowCheckbox1"
        Me.colShowCheckbox1.Visible = True
        Me.colShowCheckbox1.VisibleIndex = 3
        '
        'colCheckbox1Title
        '
        Me.colCheckbox1Title.Caption = "Checkbox 1 Title"
        Me.colCheckbox1Title.FieldName = "Checkbox1Title"
        Me.colCheckbox1Title.Name = "colCheckbox1Title"
        Me.colCheckbox1Title.Visible = True
        Me.colCheckbox1Title.VisibleIndex = 4
        '
        'colShowCheckbox2
        '
        Me.colShowCheckbox2.Caption = "Show Checkbox 2"
        Me.colShowCheckbox2.FieldName = "ShowCheckbox1"
        Me.colShowCheckbox2.Name = "colShowCheckbox2"
        Me.colShowCheckbox2.Visible = True
        Me.colShowCheckbox2.VisibleIndex = 5
        '
        'colCheckbox2Title
        '
        Me.colCheckbox2Title.Caption = "Checkbox 2 Title"
        Me.colCheckbox2Title.FieldName = "Checkbox1Title"
        Me.colCheckbox2Title.Name = "colCheckbox2Title"
        Me.colCheckbox2Title.Visible = True
        Me.colCheckbox2Title.VisibleIndex = 6
        '
        'colShowNotes
        '
        Me.colShowNotes.Caption = "Show Notes"
        Me.colShowNotes.FieldName = "ShowNotes"
        Me.colShowNotes.Name = "colShowNotes"
        Me.colShowNotes.Visible = True
        Me.colShowNotes.VisibleIndex = 7
        '
        'colShowDate
        '
        Me.colShowDate.Caption = "Show Date"
        Me.colShowDate.FieldName = "ShowDate"
        Me.colShowDate.Name = "colShowDate"
        Me.colShowDate.Visible = True
        Me.colShowDate.VisibleIndex = 8
        '
        'ddCustomList
        '
        Me.ddCustomList.AutoHeight = False
        Me.ddCustomList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddCustomList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListGUID", "CustomListGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListDescription", 150, "CustomListDescription")})
        Me.ddCustomList.DisplayMember = "CustomListDescription"
        Me.ddCustomList.Name = "ddCustomList"
        Me.ddCustomList.ShowHeader = False
        Me.ddCustomList.ValueMember = "CustomListGUID"
        '
        'CustomListFieldView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "CustomListFieldView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCustomList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCustomListGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMultiSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListFieldGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListFieldName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPerConsult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShowCheckbox1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckbox1Title As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShowCheckbox2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckbox2Title As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShowNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShowDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCustomList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
End Namespace
