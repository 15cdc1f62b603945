Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReminderTemplateView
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
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.colContactTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoContactTypeID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoContactType = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ReminderTemplateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvReminderTemplates = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTemplateID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTemplateName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoTemplateName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colMessageSubjectLine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSubjectLine = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colTemplateText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoTemplateText1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colDefaultTemplate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoDefaultTemplate = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCharacterCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoTemplateText = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.repoMessageSubjectLineDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lstMergeFields = New DevExpress.XtraEditors.ListBoxControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.repoContactTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoContactType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReminderTemplateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvReminderTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTemplateName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSubjectLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTemplateText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDefaultTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTemplateText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoMessageSubjectLineDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstMergeFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colContactTypeID
        '
        Me.colContactTypeID.Caption = "Contact Type"
        Me.colContactTypeID.ColumnEdit = Me.repoContactTypeID
        Me.colContactTypeID.FieldName = "ContactTypeID"
        Me.colContactTypeID.Name = "colContactTypeID"
        Me.colContactTypeID.Visible = True
        Me.colContactTypeID.VisibleIndex = 0
        Me.colContactTypeID.Width = 79
        '
        'repoContactTypeID
        '
        Me.repoContactTypeID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoContactTypeID.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactTypeID", "ContactTypeID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactType", "ContactType")})
        Me.repoContactTypeID.Name = "repoContactTypeID"
        '
        'repoContactType
        '
        Me.repoContactType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoContactType.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(2, "Email Reminder"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(3, "SMS Reminder"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem(4, "SMS Confirmation")})
        Me.repoContactType.Name = "repoContactType"
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MaintenanceGridControl.DataSource = Me.ReminderTemplateBindingSource
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(12, 12)
        Me.MaintenanceGridControl.MainView = Me.gvReminderTemplates
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSubjectLine, Me.repoTemplateName, Me.repoTemplateText, Me.repoDefaultTemplate, Me.repoContactType, Me.repoMessageSubjectLineDisabled, Me.repoContactTypeID, Me.repoTemplateText1})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(599, 396)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvReminderTemplates})
        '
        'ReminderTemplateBindingSource
        '
        Me.ReminderTemplateBindingSource.DataMember = "Account"
        '
        'gvReminderTemplates
        '
        Me.gvReminderTemplates.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvReminderTemplates.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvReminderTemplates.Appearance.SelectedRow.BackColor = System.Drawing.Color.Transparent
        Me.gvReminderTemplates.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvReminderTemplates.ColumnPanelRowHeight = 50
        Me.gvReminderTemplates.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTemplateID, Me.colTemplateName, Me.colMessageSubjectLine, Me.colContactTypeID, Me.colTemplateText, Me.colDefaultTemplate, Me.colCharacterCount})
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.colContactTypeID
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Green Fill, Green Text"
        FormatConditionRuleValue1.Value1 = 2
        GridFormatRule3.Rule = FormatConditionRuleValue1
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.colContactTypeID
        GridFormatRule4.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text"
        FormatConditionRuleValue2.Value1 = 3
        GridFormatRule4.Rule = FormatConditionRuleValue2
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.colContactTypeID
        GridFormatRule5.Name = "Format2"
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.PredefinedName = "Red Fill, Red Text"
        FormatConditionRuleValue3.Value1 = 6
        GridFormatRule5.Rule = FormatConditionRuleValue3
        Me.gvReminderTemplates.FormatRules.Add(GridFormatRule3)
        Me.gvReminderTemplates.FormatRules.Add(GridFormatRule4)
        Me.gvReminderTemplates.FormatRules.Add(GridFormatRule5)
        Me.gvReminderTemplates.GridControl = Me.MaintenanceGridControl
        Me.gvReminderTemplates.Name = "gvReminderTemplates"
        Me.gvReminderTemplates.OptionsCustomization.AllowRowSizing = True
        Me.gvReminderTemplates.OptionsView.EnableAppearanceEvenRow = True
        Me.gvReminderTemplates.OptionsView.EnableAppearanceOddRow = True
        Me.gvReminderTemplates.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.gvReminderTemplates.OptionsView.RowAutoHeight = True
        Me.gvReminderTemplates.OptionsView.ShowGroupPanel = False
        '
        'colTemplateID
        '
        Me.colTemplateID.Caption = "TemplateID"
        Me.colTemplateID.FieldName = "TemplateID"
        Me.colTemplateID.Name = "colTemplateID"
        Me.colTemplateID.OptionsColumn.AllowEdit = False
        '
        'colTemplateName
        '
        Me.colTemplateName.Caption = "Template Name"
        Me.colTemplateName.ColumnEdit = Me.repoTemplateName
        Me.colTemplateName.FieldName = "TemplateName"
        Me.colTemplateName.Name = "colTemplateName"
        Me.colTemplateName.Visible = True
        Me.colTemplateName.VisibleIndex = 1
        Me.colTemplateName.Width = 121
        '
        'repoTemplateName
        '
        Me.repoTemplateName.MaxLength = 100
        Me.repoTemplateName.Name = "repoTemplateName"
        '
        'colMessageSubjectLine
        '
        Me.colMessageSubjectLine.Caption = "Message Subject Line"
        Me.colMessageSubjectLine.ColumnEdit = Me.repoSubjectLine
        Me.colMessageSubjectLine.FieldName = "MessageSubjectLine"
        Me.colMessageSubjectLine.Name = "colMessageSubjectLine"
        Me.colMessageSubjectLine.ToolTip = "Subject line for Emails - (not applicable for SMS)"
        Me.colMessageSubjectLine.Visible = True
        Me.colMessageSubjectLine.VisibleIndex = 2
        Me.colMessageSubjectLine.Width = 121
        '
        'repoSubjectLine
        '
        Me.repoSubjectLine.MaxLength = 200
        Me.repoSubjectLine.Name = "repoSubjectLine"
        '
        'colTemplateText
        '
        Me.colTemplateText.Caption = "Template Text"
        Me.colTemplateText.ColumnEdit = Me.repoTemplateText1
        Me.colTemplateText.FieldName = "TemplateText"
        Me.colTemplateText.Name = "colTemplateText"
        Me.colTemplateText.Visible = True
        Me.colTemplateText.VisibleIndex = 3
        Me.colTemplateText.Width = 121
        '
        'repoTemplateText1
        '
        Me.repoTemplateText1.Name = "repoTemplateText1"
        '
        'colDefaultTemplate
        '
        Me.colDefaultTemplate.Caption = "Practice Default Template"
        Me.colDefaultTemplate.ColumnEdit = Me.repoDefaultTemplate
        Me.colDefaultTemplate.FieldName = "DefaultTemplate"
        Me.colDefaultTemplate.Name = "colDefaultTemplate"
        Me.colDefaultTemplate.Visible = True
        Me.colDefaultTemplate.VisibleIndex = 4
        Me.colDefaultTemplate.Width = 125
        '
        'repoDefaultTemplate
        '
        Me.repoDefaultTemplate.Name = "repoDefaultTemplate"
        '
        'colCharacterCount
        '
        Me.colCharacterCount.Caption = "Character Count"
        Me.colCharacterCount.FieldName = "CharacterCount"
        Me.colCharacterCount.Name = "colCharacterCount"
        Me.colCharacterCount.Visible = True
        Me.colCharacterCount.VisibleIndex = 5
        '
        'repoTemplateText
        '
        Me.repoTemplateText.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoTemplateText.Name = "repoTemplateText"
        '
        'repoMessageSubjectLineDisabled
        '
        Me.repoMessageSubjectLineDisabled.Appearance.BackColor = System.Drawing.Color.Gray
        Me.repoMessageSubjectLineDisabled.Appearance.Options.UseBackColor = True
        Me.repoMessageSubjectLineDisabled.Name = "repoMessageSubjectLineDisabled"
        Me.repoMessageSubjectLineDisabled.ReadOnly = True
        '
        'lstMergeFields
        '
        Me.lstMergeFields.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMergeFields.Items.AddRange(New Object() {"[ClientFullName]", "[Location]", "[DayOfWeek]", "[Date]", "[Time]", "[ClientFirstName]", "[UserFullName]", "[LocationAddress]", "[LocationSuburb]", "[LocationPhone]", "[PractitionerFullName]", "[LocationReturnEmail]"})
        Me.lstMergeFields.Location = New System.Drawing.Point(632, 42)
        Me.lstMergeFields.Name = "lstMergeFields"
        Me.lstMergeFields.Size = New System.Drawing.Size(161, 383)
        Me.lstMergeFields.StyleController = Me.LayoutControl1
        Me.lstMergeFields.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lstMergeFields)
        Me.LayoutControl1.Controls.Add(Me.MaintenanceGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(929, 203, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(817, 449)
        Me.LayoutControl1.TabIndex = 20
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(817, 449)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "MaintenanceGridControlitem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(603, 429)
        Me.LayoutControlItem1.Text = "Note that once information is merged into the template it could be longer than th" &
    "e number of characters shown." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "**SMS Messages over 160 characters " &
    "are charged 2 credits."
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(536, 26)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(608, 0)
        Me.LayoutControlGroup2.Name = "GroupControl1item"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(189, 429)
        Me.LayoutControlGroup2.Text = "Message Merge Fields"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lstMergeFields
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "lstMergeFieldsitem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(165, 387)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(603, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 429)
        '
        'ReminderTemplateView
        '
        Me.AutoSize = True
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ReminderTemplateView"
        Me.Size = New System.Drawing.Size(817, 449)
        CType(Me.repoContactTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoContactType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReminderTemplateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReminderTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTemplateName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSubjectLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTemplateText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDefaultTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTemplateText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoMessageSubjectLineDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstMergeFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvReminderTemplates As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReminderTemplateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colTemplateID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemplateName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessageSubjectLine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemplateText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSubjectLine As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoTemplateName As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoTemplateText As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colDefaultTemplate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoDefaultTemplate As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repoContactType As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents repoMessageSubjectLineDisabled As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoContactTypeID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lstMergeFields As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents repoTemplateText1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colCharacterCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
