Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RefundView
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LocationLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.RefundBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.RefundNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.RefundProcessedByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.RefundMethodLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.RefundDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RefundIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RefundAmount = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.memoHistory = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LocationLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundProcessedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundMethodLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoHistory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.LocationLookupEdit)
        Me.LayoutControl1.Controls.Add(Me.btnEdit)
        Me.LayoutControl1.Controls.Add(Me.btnDelete)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.RefundNotes)
        Me.LayoutControl1.Controls.Add(Me.RefundProcessedByLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.RefundMethodLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.RefundDateEdit)
        Me.LayoutControl1.Controls.Add(Me.RefundIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.RefundAmount)
        Me.LayoutControl1.Controls.Add(Me.memoHistory)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(951, 271, 596, 564)
        Me.LayoutControl1.OptionsView.DrawAdornerLayer = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControl1.OptionsView.HighlightDisabledItem = True
        Me.LayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(548, 562)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(363, 528)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "&Close"
        '
        'LocationLookupEdit
        '
        Me.LocationLookupEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLLocationID", True))
        Me.LocationLookupEdit.Location = New System.Drawing.Point(89, 126)
        Me.LocationLookupEdit.Name = "LocationLookupEdit"
        Me.LocationLookupEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LocationLookupEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LocationLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationLookupEdit.Properties.ReadOnly = True
        Me.LocationLookupEdit.Size = New System.Drawing.Size(159, 20)
        Me.LocationLookupEdit.StyleController = Me.LayoutControl1
        Me.LocationLookupEdit.TabIndex = 13
        '
        'btnEdit
        '
        Me.btnEdit.Image = My.Resources.Resources.document_write_16
        Me.btnEdit.Location = New System.Drawing.Point(12, 528)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(73, 22)
        Me.btnEdit.StyleController = Me.LayoutControl1
        Me.btnEdit.TabIndex = 12
        Me.btnEdit.Text = "&Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.delete_16
        Me.btnDelete.Location = New System.Drawing.Point(468, 528)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(68, 22)
        Me.btnDelete.StyleController = Me.LayoutControl1
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.save_16x16
        Me.btnSave.Location = New System.Drawing.Point(251, 528)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(108, 22)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        '
        'RefundNotes
        '
        Me.RefundNotes.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLTransactionNotes", True))
        Me.RefundNotes.Location = New System.Drawing.Point(89, 174)
        Me.RefundNotes.Name = "RefundNotes"
        Me.RefundNotes.Properties.ReadOnly = True
        Me.RefundNotes.Size = New System.Drawing.Size(447, 79)
        Me.RefundNotes.StyleController = Me.LayoutControl1
        Me.RefundNotes.TabIndex = 9
        '
        'RefundProcessedByLookUpEdit
        '
        Me.RefundProcessedByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLEntryCreatedBy", True))
        Me.RefundProcessedByLookUpEdit.Location = New System.Drawing.Point(89, 150)
        Me.RefundProcessedByLookUpEdit.Name = "RefundProcessedByLookUpEdit"
        Me.RefundProcessedByLookUpEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundProcessedByLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundProcessedByLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RefundProcessedByLookUpEdit.Properties.ReadOnly = True
        Me.RefundProcessedByLookUpEdit.Size = New System.Drawing.Size(159, 20)
        Me.RefundProcessedByLookUpEdit.StyleController = Me.LayoutControl1
        Me.RefundProcessedByLookUpEdit.TabIndex = 8
        '
        'RefundMethodLookUpEdit
        '
        Me.RefundMethodLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLPaymentTypeGUID", True))
        Me.RefundMethodLookUpEdit.Location = New System.Drawing.Point(89, 78)
        Me.RefundMethodLookUpEdit.Name = "RefundMethodLookUpEdit"
        Me.RefundMethodLookUpEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundMethodLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundMethodLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RefundMethodLookUpEdit.Properties.ReadOnly = True
        Me.RefundMethodLookUpEdit.Size = New System.Drawing.Size(159, 20)
        Me.RefundMethodLookUpEdit.StyleController = Me.LayoutControl1
        Me.RefundMethodLookUpEdit.TabIndex = 7
        '
        'RefundDateEdit
        '
        Me.RefundDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLTransactionDateTime", True))
        Me.RefundDateEdit.EditValue = Nothing
        Me.RefundDateEdit.Location = New System.Drawing.Point(89, 54)
        Me.RefundDateEdit.Name = "RefundDateEdit"
        Me.RefundDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RefundDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RefundDateEdit.Properties.ReadOnly = True
        Me.RefundDateEdit.Size = New System.Drawing.Size(159, 20)
        Me.RefundDateEdit.StyleController = Me.LayoutControl1
        Me.RefundDateEdit.TabIndex = 5
        '
        'RefundIDTextEdit
        '
        Me.RefundIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLID", True))
        Me.RefundIDTextEdit.Location = New System.Drawing.Point(89, 30)
        Me.RefundIDTextEdit.Name = "RefundIDTextEdit"
        Me.RefundIDTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundIDTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundIDTextEdit.Properties.ReadOnly = True
        Me.RefundIDTextEdit.Size = New System.Drawing.Size(159, 20)
        Me.RefundIDTextEdit.StyleController = Me.LayoutControl1
        Me.RefundIDTextEdit.TabIndex = 4
        '
        'RefundAmount
        '
        Me.RefundAmount.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLAmount", True))
        Me.RefundAmount.Location = New System.Drawing.Point(89, 102)
        Me.RefundAmount.Name = "RefundAmount"
        Me.RefundAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundAmount.Properties.Mask.EditMask = "c"
        Me.RefundAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RefundAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.RefundAmount.Properties.ReadOnly = True
        Me.RefundAmount.Size = New System.Drawing.Size(159, 20)
        Me.RefundAmount.StyleController = Me.LayoutControl1
        Me.RefundAmount.TabIndex = 6
        '
        'memoHistory
        '
        Me.memoHistory.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.RefundBindingSource, "GLHistory", True))
        Me.memoHistory.Location = New System.Drawing.Point(89, 257)
        Me.memoHistory.Name = "memoHistory"
        Me.memoHistory.Properties.ReadOnly = True
        Me.memoHistory.Size = New System.Drawing.Size(447, 75)
        Me.memoHistory.StyleController = Me.LayoutControl1
        Me.memoHistory.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem12})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.ShowTabPageCloseButton = True
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(548, 562)
        Me.LayoutControlGroup1.Text = "Refund Summary"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RefundIDTextEdit
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Refund ID"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RefundDateEdit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Date"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.RefundAmount
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Amount"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RefundMethodLookUpEdit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Refund Method"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RefundProcessedByLookUpEdit
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem5.Text = "Processed by"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RefundNotes
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(92, 20)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(528, 83)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Notes"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 306)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(528, 192)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(288, 144)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnDelete
        Me.LayoutControlItem8.Location = New System.Drawing.Point(456, 498)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(72, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(77, 498)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(162, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LocationLookupEdit
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem10.Text = "Location"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnClose
        Me.LayoutControlItem11.Location = New System.Drawing.Point(351, 498)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnEdit
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 498)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnSave
        Me.LayoutControlItem7.Location = New System.Drawing.Point(239, 498)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.memoHistory
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 227)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(528, 79)
        Me.LayoutControlItem12.Text = "History"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(74, 13)
        '
        'RefundView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "RefundView"
        Me.Size = New System.Drawing.Size(548, 562)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LocationLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundProcessedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundMethodLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoHistory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefundNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents RefundProcessedByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RefundMethodLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RefundDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RefundIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LocationLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefundBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefundAmount As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents memoHistory As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
