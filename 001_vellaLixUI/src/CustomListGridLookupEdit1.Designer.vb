Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomListGridLookupEdit1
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
        Me.GridLookUpEdit1 = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.CustomListValueCollection = New DevExpress.Xpo.XPCollection()
        Me.ddItemList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CustomListItemCollection = New DevExpress.Xpo.XPCollection()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultationGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListFieldGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCustomListValueGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValueCheckbox1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValueCheckbox2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colValueNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomListValueCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomListItemCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridLookUpEdit1
        '
        Me.GridLookUpEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLookUpEdit1.EditValue = ""
        Me.GridLookUpEdit1.Location = New System.Drawing.Point(0, 0)
        Me.GridLookUpEdit1.Name = "GridLookUpEdit1"
        Me.GridLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEdit1.Properties.DataSource = Me.CustomListValueCollection
        Me.GridLookUpEdit1.Properties.NullText = "<No Selection>"
        Me.GridLookUpEdit1.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItemList})
        Me.GridLookUpEdit1.Properties.View = Me.GridLookUpEdit1View
        Me.GridLookUpEdit1.Size = New System.Drawing.Size(231, 20)
        Me.GridLookUpEdit1.TabIndex = 0
        '
        'CustomListValueCollection
        '
        Me.CustomListValueCollection.DisplayableProperties = "This;CustomListValueGUID;CustomListFieldGUID;ClientGUID;ConsultationGUID;CustomLis" & _
    "tItemGUID;ValueCheckbox1;ValueCheckbox2;ValueNotes;ValueDate"
        Me.CustomListValueCollection.ObjectType = GetType(Global.vellaLix.Data.CustomListValue)
        '
        'ddItemList
        '
        Me.ddItemList.AutoHeight = False
        Me.ddItemList.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddItemList.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListItemGUID", "Custom List Item GUID", 131, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CustomListGUID", "Custom List GUID", 93, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Item", "Item", 32, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddItemList.DataSource = Me.CustomListItemCollection
        Me.ddItemList.Name = "ddItemList"
        '
        'CustomListItemCollection
        '
        Me.CustomListItemCollection.DisplayableProperties = "This;CustomListItemGUID;CustomListGUID;Item"
        Me.CustomListItemCollection.ObjectType = GetType(Global.vellaLix.Data.CustomListItem)
        Me.CustomListItemCollection.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[Item]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID, Me.colConsultationGUID, Me.colCustomListFieldGUID, Me.colCustomListItemGUID, Me.colCustomListValueGUID, Me.colValueCheckbox1, Me.colValueCheckbox2, Me.colValueDate, Me.colValueNotes})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colClientGUID
        '
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 0
        '
        'colConsultationGUID
        '
        Me.colConsultationGUID.FieldName = "ConsultationGUID"
        Me.colConsultationGUID.Name = "colConsultationGUID"
        Me.colConsultationGUID.Visible = True
        Me.colConsultationGUID.VisibleIndex = 1
        '
        'colCustomListFieldGUID
        '
        Me.colCustomListFieldGUID.FieldName = "CustomListFieldGUID"
        Me.colCustomListFieldGUID.Name = "colCustomListFieldGUID"
        Me.colCustomListFieldGUID.Visible = True
        Me.colCustomListFieldGUID.VisibleIndex = 2
        '
        'colCustomListItemGUID
        '
        Me.colCustomListItemGUID.ColumnEdit = Me.ddItemList
        Me.colCustomListItemGUID.FieldName = "CustomListItemGUID"
        Me.colCustomListItemGUID.Name = "colCustomListItemGUID"
        Me.colCustomListItemGUID.Visible = True
        Me.colCustomListItemGUID.VisibleIndex = 3
        '
        'colCustomListValueGUID
        '
        Me.colCustomListValueGUID.FieldName = "CustomListValueGUID"
        Me.colCustomListValueGUID.Name = "colCustomListValueGUID"
        Me.colCustomListValueGUID.Visible = True
        Me.colCustomListValueGUID.VisibleIndex = 4
        '
        'colValueCheckbox1
        '
        Me.colValueCheckbox1.FieldName = "ValueCheckbox1"
        Me.colValueCheckbox1.Name = "colValueCheckbox1"
        Me.colValueCheckbox1.Visible = True
        Me.colValueCheckbox1.VisibleIndex = 5
        '
        'colValueCheckbox2
        '
        Me.colValueCheckbox2.FieldName = "ValueCheckbox2"
        Me.colValueCheckbox2.Name = "colValueCheckbox2"
        Me.colValueCheckbox2.Visible = True
        Me.colValueCheckbox2.VisibleIndex = 6
        '
        'colValueDate
        '
        Me.colValueDate.Caption = "Date"
        Me.colValueDate.FieldName = "ValueDate"
        Me.colValueDate.Name = "colValueDate"
        Me.colValueDate.Visible = True
        Me.colValueDate.VisibleIndex = 7
        '
        'colValueNotes
        '
        Me.colValueNotes.Caption = "Notes"
        Me.colValueNotes.FieldName = "ValueNotes"
        Me.colValueNotes.Name = "colValueNotes"
        Me.colValueNotes.Visible = True
        Me.colValueNotes.VisibleIndex = 8
        '
        'CustomListGridLookupEdit1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridLookUpEdit1)
        Me.Name = "CustomListGridLookupEdit1"
        Me.Size = New System.Drawing.Size(231, 22)
        CType(Me.GridLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomListValueCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddItemList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomListItemCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridLookUpEdit1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomListItemCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CustomListValueCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ddItemList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultationGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListFieldGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCustomListValueGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueCheckbox1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueCheckbox2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colValueNotes As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
