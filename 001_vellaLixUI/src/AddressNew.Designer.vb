Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressNew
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddressNew))
        Me.AddressBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressNewConvertedLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.lblState = New DevExpress.XtraEditors.LabelControl()
        Me.ClientGUIDTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostcodeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PostcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AddressTypeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.AddressTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressNewConvertedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddressNewConvertedLayout.SuspendLayout()
        CType(Me.ClientGUIDTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddressBindingSource
        '
        Me.AddressBindingSource.AllowNew = True
        '
        'AddressLine1TextEdit
        '
        Me.AddressLine1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AddressBindingSource, "AddressLine1", True))
        Me.AddressLine1TextEdit.Location = New System.Drawing.Point(94, 7)
        Me.AddressLine1TextEdit.Name = "AddressLine1TextEdit"
        Me.AddressLine1TextEdit.Size = New System.Drawing.Size(299, 20)
        Me.AddressLine1TextEdit.StyleController = Me.AddressNewConvertedLayout
        Me.AddressLine1TextEdit.TabIndex = 10
        '
        'AddressNewConvertedLayout
        '
        Me.AddressNewConvertedLayout.Controls.Add(Me.lblState)
        Me.AddressNewConvertedLayout.Controls.Add(Me.ClientGUIDTextBox)
        Me.AddressNewConvertedLayout.Controls.Add(Me.AddressLine1TextEdit)
        Me.AddressNewConvertedLayout.Controls.Add(Me.AddressLine2TextEdit)
        Me.AddressNewConvertedLayout.Controls.Add(Me.PostcodeIDLookUpEdit)
        Me.AddressNewConvertedLayout.Controls.Add(Me.AddressTypeIDLookUpEdit)
        Me.AddressNewConvertedLayout.Controls.Add(Me.btnOK)
        Me.AddressNewConvertedLayout.Controls.Add(Me.btnCancel)
        Me.AddressNewConvertedLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddressNewConvertedLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.AddressNewConvertedLayout.Location = New System.Drawing.Point(0, 0)
        Me.AddressNewConvertedLayout.Name = "AddressNewConvertedLayout"
        Me.AddressNewConvertedLayout.Root = Me.LayoutControlGroup1
        Me.AddressNewConvertedLayout.Size = New System.Drawing.Size(399, 163)
        Me.AddressNewConvertedLayout.TabIndex = 21
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(292, 69)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(101, 20)
        Me.lblState.StyleController = Me.AddressNewConvertedLayout
        Me.lblState.TabIndex = 20
        Me.lblState.Text = "State:"
        '
        'ClientGUIDTextBox
        '
        Me.ClientGUIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AddressBindingSource, "ClientGUID", True))
        Me.ClientGUIDTextBox.Enabled = False
        Me.ClientGUIDTextBox.Location = New System.Drawing.Point(94, 48)
        Me.ClientGUIDTextBox.Name = "ClientGUIDTextBox"
        Me.ClientGUIDTextBox.Size = New System.Drawing.Size(299, 20)
        Me.ClientGUIDTextBox.StyleController = Me.AddressNewConvertedLayout
        Me.ClientGUIDTextBox.TabIndex = 19
        '
        'AddressLine2TextEdit
        '
        Me.AddressLine2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AddressBindingSource, "AddressLine2", True))
        Me.AddressLine2TextEdit.Location = New System.Drawing.Point(94, 38)
        Me.AddressLine2TextEdit.Name = "AddressLine2TextEdit"
        Me.AddressLine2TextEdit.Size = New System.Drawing.Size(299, 20)
        Me.AddressLine2TextEdit.StyleController = Me.AddressNewConvertedLayout
        Me.AddressLine2TextEdit.TabIndex = 12
        '
        'PostcodeIDLookUpEdit
        '
        Me.PostcodeIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AddressBindingSource, "PostcodeID", True))
        Me.DxErrorProvider1.SetError(Me.PostcodeIDLookUpEdit, "Postcode must be selected")
        Me.DxErrorProvider1.SetErrorType(Me.PostcodeIDLookUpEdit, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning)
        Me.PostcodeIDLookUpEdit.Location = New System.Drawing.Point(94, 69)
        Me.PostcodeIDLookUpEdit.Name = "PostcodeIDLookUpEdit"
        Me.PostcodeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.PostcodeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeID", "PostcodeID", 74, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode", "Postcode", 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateID", "StateID", 43, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None)})
        Me.PostcodeIDLookUpEdit.Properties.DataSource = Me.PostcodeBindingSource
        Me.PostcodeIDLookUpEdit.Properties.DisplayMember = "Suburb"
        Me.PostcodeIDLookUpEdit.Properties.NullText = ""
        Me.PostcodeIDLookUpEdit.Properties.ValueMember = "PostcodeID"
        Me.PostcodeIDLookUpEdit.Size = New System.Drawing.Size(187, 20)
        Me.PostcodeIDLookUpEdit.StyleController = Me.AddressNewConvertedLayout
        Me.PostcodeIDLookUpEdit.TabIndex = 14
        '
        'AddressTypeIDLookUpEdit
        '
        Me.AddressTypeIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.AddressBindingSource, "AddressTypeID", True))
        Me.DxErrorProvider1.SetError(Me.AddressTypeIDLookUpEdit, "Address Type must be selected")
        Me.DxErrorProvider1.SetErrorType(Me.AddressTypeIDLookUpEdit, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning)
        Me.AddressTypeIDLookUpEdit.Location = New System.Drawing.Point(94, 100)
        Me.AddressTypeIDLookUpEdit.Name = "AddressTypeIDLookUpEdit"
        Me.AddressTypeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.AddressTypeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AddressTypeID", "AddressTypeID", 93, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AddressType", "AddressType", 69, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.AddressTypeIDLookUpEdit.Properties.DataSource = Me.AddressTypeBindingSource
        Me.AddressTypeIDLookUpEdit.Properties.DisplayMember = "AddressType"
        Me.AddressTypeIDLookUpEdit.Properties.NullText = ""
        Me.AddressTypeIDLookUpEdit.Properties.ValueMember = "AddressTypeID"
        Me.AddressTypeIDLookUpEdit.Size = New System.Drawing.Size(187, 20)
        Me.AddressTypeIDLookUpEdit.StyleController = Me.AddressNewConvertedLayout
        Me.AddressTypeIDLookUpEdit.TabIndex = 16
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(177, 131)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(104, 26)
        Me.btnOK.StyleController = Me.AddressNewConvertedLayout
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(292, 131)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 26)
        Me.btnCancel.StyleController = Me.AddressNewConvertedLayout
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "&Cancel"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ClientGUIDTextBox
        Me.LayoutControlItem1.CustomizationFormText = "Client ID:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem1.Name = "ClientGUIDTextBoxitem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(397, 31)
        Me.LayoutControlItem1.Text = "Client ID:"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(399, 163)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "State:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(170, 124)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(115, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(115, 33)
        Me.LayoutControlItem2.Name = "btnOKitem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(115, 37)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "State:"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.AddressLine1TextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Address Line1:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "AddressLine1TextEdititem"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(397, 31)
        Me.LayoutControlItem3.Text = "Address Line1:"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(82, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.AddressLine2TextEdit
        Me.LayoutControlItem4.CustomizationFormText = "Address Line2:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem4.Name = "AddressLine2TextEdititem"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(397, 31)
        Me.LayoutControlItem4.Text = "Address Line2:"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(82, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PostcodeIDLookUpEdit
        Me.LayoutControlItem5.CustomizationFormText = "Suburb/Postcode"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem5.Name = "PostcodeIDLookUpEdititem"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(285, 31)
        Me.LayoutControlItem5.Text = "Suburb/Postcode"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 20)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.AddressTypeIDLookUpEdit
        Me.LayoutControlItem6.CustomizationFormText = "Address Type:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem6.Name = "AddressTypeIDLookUpEdititem"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(285, 31)
        Me.LayoutControlItem6.Text = "Address Type:"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(82, 20)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(285, 93)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(112, 31)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(112, 31)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(112, 31)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblState
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(285, 62)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(112, 31)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(112, 31)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(112, 31)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 124)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(170, 37)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnCancel
        Me.LayoutControlItem7.CustomizationFormText = "btnCancelitem"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(285, 124)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(112, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(112, 33)
        Me.LayoutControlItem7.Name = "btnCancelitem"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(112, 37)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "btnCancelitem"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.AddressBindingSource
        '
        'AddressNew
        '
        Me.ClientSize = New System.Drawing.Size(399, 163)
        Me.Controls.Add(Me.AddressNewConvertedLayout)
        Me.Name = "AddressNew"
        Me.Text = "Add New Address"
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressNewConvertedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddressNewConvertedLayout.ResumeLayout(False)
        CType(Me.ClientGUIDTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AddressBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AddressLine1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressLine2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostcodeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AddressTypeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PostcodeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AddressTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClientGUIDTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressNewConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblState As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
End Namespace
