Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewNoteView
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
        Me.NoteTextMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.NewNoteViewConvertedLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.txtReceived = New DevExpress.XtraEditors.MemoEdit()
        Me.ddUsers = New DevExpress.XtraEditors.LookUpEdit()
        Me.IsPublicCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSendAsPopup = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteDateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutGrpReceived = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.NoteTextMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewNoteViewConvertedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NewNoteViewConvertedLayout.SuspendLayout()
        CType(Me.txtReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsPublicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendAsPopup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutGrpReceived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NoteTextMemoEdit
        '
        Me.NoteTextMemoEdit.Location = New System.Drawing.Point(93, 182)
        Me.NoteTextMemoEdit.Name = "NoteTextMemoEdit"
        Me.NoteTextMemoEdit.Size = New System.Drawing.Size(351, 103)
        Me.NoteTextMemoEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.NoteTextMemoEdit.TabIndex = 7
        '
        'NewNoteViewConvertedLayout
        '
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.txtReceived)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.ddUsers)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.NoteTextMemoEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.IsPublicCheckEdit)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.chkSendAsPopup)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.btnCancel)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.btnOK)
        Me.NewNoteViewConvertedLayout.Controls.Add(Me.NoteDateDateEdit)
        Me.NewNoteViewConvertedLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NewNoteViewConvertedLayout.Location = New System.Drawing.Point(0, 0)
        Me.NewNoteViewConvertedLayout.Name = "NewNoteViewConvertedLayout"
        Me.NewNoteViewConvertedLayout.Root = Me.LayoutControlGroup1
        Me.NewNoteViewConvertedLayout.Size = New System.Drawing.Size(468, 383)
        Me.NewNoteViewConvertedLayout.TabIndex = 18
        '
        'txtReceived
        '
        Me.txtReceived.Location = New System.Drawing.Point(93, 42)
        Me.txtReceived.Name = "txtReceived"
        Me.txtReceived.Properties.Appearance.BackColor = System.Drawing.Color.LightGray
        Me.txtReceived.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.txtReceived.Properties.Appearance.Options.UseBackColor = True
        Me.txtReceived.Properties.Appearance.Options.UseForeColor = True
        Me.txtReceived.Size = New System.Drawing.Size(351, 94)
        Me.txtReceived.StyleController = Me.NewNoteViewConvertedLayout
        Me.txtReceived.TabIndex = 17
        '
        'ddUsers
        '
        Me.ddUsers.Location = New System.Drawing.Point(287, 313)
        Me.ddUsers.Name = "ddUsers"
        Me.ddUsers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddUsers.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddUsers.Properties.NullText = ""
        Me.ddUsers.Size = New System.Drawing.Size(157, 20)
        Me.ddUsers.StyleController = Me.NewNoteViewConvertedLayout
        Me.ddUsers.TabIndex = 16
        '
        'IsPublicCheckEdit
        '
        Me.IsPublicCheckEdit.Location = New System.Drawing.Point(24, 289)
        Me.IsPublicCheckEdit.Name = "IsPublicCheckEdit"
        Me.IsPublicCheckEdit.Properties.Caption = "Public Note"
        Me.IsPublicCheckEdit.Size = New System.Drawing.Size(190, 19)
        Me.IsPublicCheckEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.IsPublicCheckEdit.TabIndex = 11
        Me.IsPublicCheckEdit.ToolTip = "Note is visible to all Users"
        Me.IsPublicCheckEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkSendAsPopup
        '
        Me.chkSendAsPopup.Location = New System.Drawing.Point(24, 313)
        Me.chkSendAsPopup.Name = "chkSendAsPopup"
        Me.chkSendAsPopup.Properties.Caption = "Send as popup message"
        Me.chkSendAsPopup.Size = New System.Drawing.Size(190, 19)
        Me.chkSendAsPopup.StyleController = Me.NewNoteViewConvertedLayout
        Me.chkSendAsPopup.TabIndex = 15
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(384, 349)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 22)
        Me.btnCancel.StyleController = Me.NewNoteViewConvertedLayout
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(217, 349)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(163, 22)
        Me.btnOK.StyleController = Me.NewNoteViewConvertedLayout
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        '
        'NoteDateDateEdit
        '
        Me.NoteDateDateEdit.EditValue = Nothing
        Me.NoteDateDateEdit.Location = New System.Drawing.Point(287, 289)
        Me.NoteDateDateEdit.Name = "NoteDateDateEdit"
        Me.NoteDateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NoteDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NoteDateDateEdit.Size = New System.Drawing.Size(157, 20)
        Me.NoteDateDateEdit.StyleController = Me.NewNoteViewConvertedLayout
        Me.NoteDateDateEdit.TabIndex = 13
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.layoutGrpReceived})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(468, 383)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCancel
        Me.LayoutControlItem5.CustomizationFormText = "btnCancelitem"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(372, 337)
        Me.LayoutControlItem5.Name = "btnCancelitem"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnOK
        Me.LayoutControlItem6.CustomizationFormText = "btnOKitem"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(205, 337)
        Me.LayoutControlItem6.Name = "btnOKitem"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(167, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 337)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(205, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Your reply:"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(448, 197)
        Me.LayoutControlGroup2.Text = "Your note:"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.NoteTextMemoEdit
        Me.LayoutControlItem2.CustomizationFormText = "Note Text:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "NoteTextMemoEdititem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(424, 107)
        Me.LayoutControlItem2.Text = "Text:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.IsPublicCheckEdit
        Me.LayoutControlItem3.CustomizationFormText = "Note Date:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItem3.Name = "IsPublicCheckEdititem"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkSendAsPopup
        Me.LayoutControlItem4.CustomizationFormText = "chkSendAsPopupitem"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlItem4.Name = "chkSendAsPopupitem"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ddUsers
        Me.LayoutControlItem1.CustomizationFormText = "Send to User:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(194, 131)
        Me.LayoutControlItem1.Name = "ddUsersitem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItem1.Text = "Send to User:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.NoteDateDateEdit
        Me.LayoutControlItem7.CustomizationFormText = "NoteDateDateEdititem"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(194, 107)
        Me.LayoutControlItem7.Name = "NoteDateDateEdititem"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(230, 24)
        Me.LayoutControlItem7.Text = "Note Date:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(66, 13)
        '
        'layoutGrpReceived
        '
        Me.layoutGrpReceived.CustomizationFormText = "Note Received details:"
        Me.layoutGrpReceived.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.layoutGrpReceived.Location = New System.Drawing.Point(0, 0)
        Me.layoutGrpReceived.Name = "layoutGrpReceived"
        Me.layoutGrpReceived.Size = New System.Drawing.Size(448, 140)
        Me.layoutGrpReceived.Text = "Note received:"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtReceived
        Me.LayoutControlItem8.CustomizationFormText = "Text:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(424, 98)
        Me.LayoutControlItem8.Text = "Text:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(66, 13)
        '
        'NewNoteView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 383)
        Me.Controls.Add(Me.NewNoteViewConvertedLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewNoteView"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Note editor:"
        CType(Me.NoteTextMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewNoteViewConvertedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NewNoteViewConvertedLayout.ResumeLayout(False)
        CType(Me.txtReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddUsers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsPublicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendAsPopup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutGrpReceived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NoteTextMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents IsPublicCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NoteDateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSendAsPopup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddUsers As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NewNoteViewConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtReceived As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutGrpReceived As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
