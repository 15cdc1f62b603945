Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarManagement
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAllowAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ddUsers = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserCalendarViewID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalendarVisibilityPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddUsers_Grid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCalendarVisibilityUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalendarReadOnly2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colShowCalendar2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalendarBackColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddColour = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colCalendarOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddOrder = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUsers_Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddColour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnAllowAll)
        Me.LayoutControl1.Controls.Add(Me.btnSaveClose)
        Me.LayoutControl1.Controls.Add(Me.ddUsers)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(600, 506)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnAllowAll
        '
        Me.btnAllowAll.Location = New System.Drawing.Point(509, 12)
        Me.btnAllowAll.Name = "btnAllowAll"
        Me.btnAllowAll.Size = New System.Drawing.Size(79, 22)
        Me.btnAllowAll.StyleController = Me.LayoutControl1
        Me.btnAllowAll.TabIndex = 10
        Me.btnAllowAll.Text = "Allow All"
        '
        'btnSaveClose
        '
        Me.btnSaveClose.Location = New System.Drawing.Point(236, 472)
        Me.btnSaveClose.Name = "btnSaveClose"
        Me.btnSaveClose.Size = New System.Drawing.Size(229, 22)
        Me.btnSaveClose.StyleController = Me.LayoutControl1
        Me.btnSaveClose.TabIndex = 9
        Me.btnSaveClose.Text = "Save && Close"
        '
        'ddUsers
        '
        Me.ddUsers.Location = New System.Drawing.Point(165, 12)
        Me.ddUsers.Name = "ddUsers"
        Me.ddUsers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsers.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Name2", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddUsers.Properties.NullText = ""
        Me.ddUsers.Properties.ShowHeader = False
        Me.ddUsers.Size = New System.Drawing.Size(340, 20)
        Me.ddUsers.StyleController = Me.LayoutControl1
        Me.ddUsers.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 472)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(220, 22)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(469, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(119, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 38)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddUsers_Grid, Me.ddColour, Me.ddOrder})
        Me.GridControl1.ShowOnlyPredefinedDetails = True
        Me.GridControl1.Size = New System.Drawing.Size(576, 430)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserCalendarViewID, Me.colCalendarVisibilityPractitionerID, Me.colCalendarVisibilityUserID, Me.colCalendarReadOnly2, Me.colShowCalendar2, Me.colCalendarBackColour, Me.colCalendarOrder})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'colUserCalendarViewID
        '
        Me.colUserCalendarViewID.Caption = "UserCalendarViewGUID"
        Me.colUserCalendarViewID.FieldName = "UserCalendarViewGUID"
        Me.colUserCalendarViewID.Name = "colUserCalendarViewID"
        '
        'colCalendarVisibilityPractitionerID
        '
        Me.colCalendarVisibilityPractitionerID.Caption = "User"
        Me.colCalendarVisibilityPractitionerID.ColumnEdit = Me.ddUsers_Grid
        Me.colCalendarVisibilityPractitionerID.FieldName = "Practitioner"
        Me.colCalendarVisibilityPractitionerID.Name = "colCalendarVisibilityPractitionerID"
        Me.colCalendarVisibilityPractitionerID.Visible = True
        Me.colCalendarVisibilityPractitionerID.VisibleIndex = 0
        '
        'ddUsers_Grid
        '
        Me.ddUsers_Grid.AutoHeight = False
        Me.ddUsers_Grid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsers_Grid.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name6", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Name7", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddUsers_Grid.DisplayMember = "UserFirstLastName"
        Me.ddUsers_Grid.Name = "ddUsers_Grid"
        Me.ddUsers_Grid.NullText = ""
        Me.ddUsers_Grid.ShowHeader = False
        Me.ddUsers_Grid.ValueMember = "UserID"
        '
        'colCalendarVisibilityUserID
        '
        Me.colCalendarVisibilityUserID.Caption = "UserID"
        Me.colCalendarVisibilityUserID.FieldName = "User.UserID"
        Me.colCalendarVisibilityUserID.Name = "colCalendarVisibilityUserID"
        '
        'colCalendarReadOnly2
        '
        Me.colCalendarReadOnly2.AppearanceHeader.Options.UseTextOptions = True
        Me.colCalendarReadOnly2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCalendarReadOnly2.Caption = "Read Only"
        Me.colCalendarReadOnly2.FieldName = "CalendarReadOnly"
        Me.colCalendarReadOnly2.Name = "colCalendarReadOnly2"
        Me.colCalendarReadOnly2.Visible = True
        Me.colCalendarReadOnly2.VisibleIndex = 2
        '
        'colShowCalendar2
        '
        Me.colShowCalendar2.AppearanceHeader.Options.UseTextOptions = True
        Me.colShowCalendar2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colShowCalendar2.Caption = "Show"
        Me.colShowCalendar2.FieldName = "ShowCalendar"
        Me.colShowCalendar2.Name = "colShowCalendar2"
        Me.colShowCalendar2.Visible = True
        Me.colShowCalendar2.VisibleIndex = 1
        '
        'colCalendarBackColour
        '
        Me.colCalendarBackColour.AppearanceHeader.Options.UseTextOptions = True
        Me.colCalendarBackColour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCalendarBackColour.Caption = "Calendar Colour"
        Me.colCalendarBackColour.ColumnEdit = Me.ddColour
        Me.colCalendarBackColour.FieldName = "CalendarBackColour"
        Me.colCalendarBackColour.Name = "colCalendarBackColour"
        Me.colCalendarBackColour.Visible = True
        Me.colCalendarBackColour.VisibleIndex = 3
        '
        'ddColour
        '
        Me.ddColour.AutoHeight = False
        Me.ddColour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddColour.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddColour.Name = "ddColour"
        Me.ddColour.StoreColorAsInteger = True
        '
        'colCalendarOrder
        '
        Me.colCalendarOrder.Caption = "Display Order"
        Me.colCalendarOrder.ColumnEdit = Me.ddOrder
        Me.colCalendarOrder.FieldName = "CalendarOrder"
        Me.colCalendarOrder.Name = "colCalendarOrder"
        Me.colCalendarOrder.Visible = True
        Me.colCalendarOrder.VisibleIndex = 4
        '
        'ddOrder
        '
        Me.ddOrder.AutoHeight = False
        Me.ddOrder.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ddOrder.IsFloatValue = False
        Me.ddOrder.Mask.EditMask = "N00"
        Me.ddOrder.Name = "ddOrder"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(600, 506)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(580, 434)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(457, 460)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(123, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnSave
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 460)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(224, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ddUsers
        Me.LayoutControlItem2.CustomizationFormText = "Calendars visible to this User..."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(497, 26)
        Me.LayoutControlItem2.Text = "Calendars visible to this User..."
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnSaveClose
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(224, 460)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(233, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnAllowAll
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(497, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'CalendarManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 506)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CalendarManagement"
        Me.Text = "Calendar Management"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUsers_Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddColour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddUsers As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colUserCalendarViewID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarVisibilityPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarVisibilityUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarReadOnly2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShowCalendar2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarBackColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAllowAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddUsers_Grid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddColour As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents ddOrder As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
End Class
End Namespace
