Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewTaskView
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MessageMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.NewNoteViewConvertedLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.UsersCCBE = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TaskTemplateLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateCompletedDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ddUsers = New DevExpress.XtraEditors.LookUpEdit()
        Me.CompletedCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.DateDueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.lnkAttachment = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MessageMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewNoteViewConvertedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NewNoteViewConvertedLayout.SuspendLayout()
        CType(Me.UsersCCBE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaskTemplateLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateCompletedDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateCompletedDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompletedCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDueDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkAttachment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageMemoEdit
        '
        Me.MessageMemoEdit.Location = New System.Drawing.Point(118, 90)
        Me.MessageMemoEdit.Name = "MessageMemoEdit"
        Me.MessageMemoEdit.Size = New System.Drawing.Size(435, 262)
        Me.MessageMemoEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.MessageMemoEdit.TabIndex = 3
        '
        'NewNoteViewConvertedLayout
        '
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.UsersCCBE)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.TaskTemplateLookupEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.ddClient)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.DateCompletedDateEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.ddUsers)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.MessageMemoEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.CompletedCheckEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.btnCancel)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.btnOK)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.DateDueDateEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.lnkAttachment)
        Me.NewNoteViewConvertedLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewNoteViewConvertedLayout.Location = New System.Drawing.Point(0, 0)
        Me.NewNoteViewConvertedLayout.Name = "NewNoteViewConvertedLayout"
        Me.NewNoteViewConvertedLayout.Root = Me.LayoutControlGroup1
        Me.NewNoteViewConvertedLayout.Size = New System.Drawing.Size(577, 474)
        Me.NewNoteViewConvertedLayout.TabIndex = 18
        '
        'UsersCCBE
        '
        Me.UsersCCBE.Location = New System.Drawing.Point(384, 12)
        Me.UsersCCBE.Name = "UsersCCBE"
        Me.UsersCCBE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UsersCCBE.Properties.NullValuePrompt = "(Select at least 1 User)"
        Me.UsersCCBE.Properties.NullValuePromptShowForEmptyValue = True
        Me.UsersCCBE.Size = New System.Drawing.Size(181, 20)
        Me.UsersCCBE.StyleController = Me.NewNoteViewConvertedLayout
        Me.UsersCCBE.TabIndex = 1
        '
        'TaskTemplateLookupEdit
        '
        Me.TaskTemplateLookupEdit.Location = New System.Drawing.Point(106, 36)
        Me.TaskTemplateLookupEdit.Name = "TaskTemplateLookupEdit"
        Me.TaskTemplateLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TaskTemplateLookupEdit.Properties.NullText = ""
        Me.TaskTemplateLookupEdit.Properties.NullValuePrompt = "(Optional)"
        Me.TaskTemplateLookupEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.TaskTemplateLookupEdit.Size = New System.Drawing.Size(459, 20)
        Me.TaskTemplateLookupEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.TaskTemplateLookupEdit.TabIndex = 2
        '
        'ddClient
        '
        Me.ddClient.Location = New System.Drawing.Point(106, 12)
        Me.ddClient.Name = "ddClient"
        Me.ddClient.Properties.AutoSearchColumnIndex = 1
        Me.ddClient.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.ddClient.Properties.BestFitRowCount = 20
        Me.ddClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGuid", "Name1"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Name2", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Name3", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddClient.Properties.NullText = ""
        Me.ddClient.Properties.NullValuePrompt = "(Optional)"
        Me.ddClient.Properties.NullValuePromptShowForEmptyValue = True
        Me.ddClient.Properties.SortColumnIndex = 1
        Me.ddClient.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ddClient.Size = New System.Drawing.Size(180, 20)
        Me.ddClient.StyleController = Me.NewNoteViewConvertedLayout
        Me.ddClient.TabIndex = 0
        '
        'DateCompletedDateEdit
        '
        Me.DateCompletedDateEdit.EditValue = Nothing
        Me.DateCompletedDateEdit.Enabled = False
        Me.DateCompletedDateEdit.Location = New System.Drawing.Point(118, 404)
        Me.DateCompletedDateEdit.Name = "DateCompletedDateEdit"
        Me.DateCompletedDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateCompletedDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateCompletedDateEdit.Properties.NullValuePrompt = "(Not Completed)"
        Me.DateCompletedDateEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.DateCompletedDateEdit.Size = New System.Drawing.Size(146, 20)
        Me.DateCompletedDateEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.DateCompletedDateEdit.TabIndex = 7
        '
        'ddUsers
        '
        Me.ddUsers.Enabled = False
        Me.ddUsers.Location = New System.Drawing.Point(362, 404)
        Me.ddUsers.Name = "ddUsers"
        Me.ddUsers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsers.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddUsers.Properties.NullText = ""
        Me.ddUsers.Size = New System.Drawing.Size(191, 20)
        Me.ddUsers.StyleController = Me.NewNoteViewConvertedLayout
        Me.ddUsers.TabIndex = 8
        '
        'CompletedCheckEdit
        '
        Me.CompletedCheckEdit.Location = New System.Drawing.Point(24, 380)
        Me.CompletedCheckEdit.Name = "CompletedCheckEdit"
        Me.CompletedCheckEdit.Properties.Caption = "Completed"
        Me.CompletedCheckEdit.Size = New System.Drawing.Size(240, 19)
        Me.CompletedCheckEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.CompletedCheckEdit.TabIndex = 5
        Me.CompletedCheckEdit.ToolTip = "Task has been completed"
        Me.CompletedCheckEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(475, 440)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 22)
        Me.btnCancel.StyleController = Me.NewNoteViewConvertedLayout
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(267, 440)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(204, 22)
        Me.btnOK.StyleController = Me.NewNoteViewConvertedLayout
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        '
        'DateDueDateEdit
        '
        Me.DateDueDateEdit.EditValue = Nothing
        Me.DateDueDateEdit.Location = New System.Drawing.Point(362, 380)
        Me.DateDueDateEdit.Name = "DateDueDateEdit"
        ToolTipTitleItem1.Text = "Clear Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "For a Task with no Due Date, that will always appear in the list of Tasks"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DateDueDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.DateDueDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateDueDateEdit.Properties.NullValuePrompt = "(Optional)"
        Me.DateDueDateEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.DateDueDateEdit.Size = New System.Drawing.Size(191, 20)
        Me.DateDueDateEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.DateDueDateEdit.TabIndex = 6
        '
        'lnkAttachment
        '
        Me.lnkAttachment.Location = New System.Drawing.Point(118, 356)
        Me.lnkAttachment.Name = "lnkAttachment"
        Me.lnkAttachment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Select File", Nothing, Nothing, True)})
        Me.lnkAttachment.Properties.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkAttachment.Properties.ReadOnly = True
        Me.lnkAttachment.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lnkAttachment.Size = New System.Drawing.Size(435, 20)
        Me.lnkAttachment.StyleController = Me.NewNoteViewConvertedLayout
        Me.lnkAttachment.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(577, 474)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCancel
        Me.LayoutControlItem5.CustomizationFormText = "btnCancelitem"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(463, 428)
        Me.LayoutControlItem5.Name = "btnCancelitem"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnOK
        Me.LayoutControlItem6.CustomizationFormText = "btnOKitem"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(255, 428)
        Me.LayoutControlItem6.Name = "btnOKitem"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(208, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 428)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(255, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Your reply:"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem11})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(557, 380)
        Me.LayoutControlGroup2.Text = "Your message:"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.MessageMemoEdit
        Me.LayoutControlItem2.CustomizationFormText = "Note Text:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "NoteTextMemoEdititem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(533, 266)
        Me.LayoutControlItem2.Text = "Message"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CompletedCheckEdit
        Me.LayoutControlItem3.CustomizationFormText = "Note Date:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlItem3.Name = "IsPublicCheckEdititem"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ddUsers
        Me.LayoutControlItem1.CustomizationFormText = "Send to User:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(244, 314)
        Me.LayoutControlItem1.Name = "ddUsersitem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem1.Text = "Created By User:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.DateDueDateEdit
        Me.LayoutControlItem7.CustomizationFormText = "NoteDateDateEdititem"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(244, 290)
        Me.LayoutControlItem7.Name = "NoteDateDateEdititem"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem7.Text = "Date Due:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DateCompletedDateEdit
        Me.LayoutControlItem4.CustomizationFormText = "Date Completed"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem4.Text = "Date Completed"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lnkAttachment
        Me.LayoutControlItem11.CustomizationFormText = "File Attachment"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(533, 24)
        Me.LayoutControlItem11.Text = "File Attachment"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ddClient
        Me.LayoutControlItem8.CustomizationFormText = "Client"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(278, 24)
        Me.LayoutControlItem8.Text = "Client"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TaskTemplateLookupEdit
        Me.LayoutControlItem9.CustomizationFormText = "Template"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(557, 24)
        Me.LayoutControlItem9.Text = "Template"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UsersCCBE
        Me.LayoutControlItem10.CustomizationFormText = "User/s"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(278, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem10.Text = "Users/Practitioners"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(91, 13)
        '
        'NewTaskView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 474)
        Me.Controls.Add(Me.NewNoteViewConvertedLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewTaskView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Task editor:"
        CType(Me.MessageMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewNoteViewConvertedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewNoteViewConvertedLayout.ResumeLayout(False)
        CType(Me.UsersCCBE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaskTemplateLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateCompletedDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateCompletedDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompletedCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDueDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDueDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkAttachment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MessageMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CompletedCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateDueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddUsers As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NewNoteViewConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UsersCCBE As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents TaskTemplateLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DateCompletedDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lnkAttachment As DevExpress.XtraEditors.HyperLinkEdit
End Class
End Namespace
