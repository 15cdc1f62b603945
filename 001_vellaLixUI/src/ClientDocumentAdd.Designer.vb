Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientDocumentAdd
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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientDocumentAdd))
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnScanDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectFile1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ddOwner = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnSelectScanner = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDocumentDescription = New DevExpress.XtraEditors.TextEdit()
        Me.btnSelectFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.ddClientList = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCloseSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClientListDropdown = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOwner = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumentDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelectFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientListDropdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOwner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnScanDocument)
        Me.LayoutControl1.Controls.Add(Me.btnSelectFile1)
        Me.LayoutControl1.Controls.Add(Me.ddOwner)
        Me.LayoutControl1.Controls.Add(Me.btnSelectScanner)
        Me.LayoutControl1.Controls.Add(Me.txtDocumentDescription)
        Me.LayoutControl1.Controls.Add(Me.btnSelectFile)
        Me.LayoutControl1.Controls.Add(Me.ddClientList)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnCloseSave)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(464, 199)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnScanDocument
        '
        Me.btnScanDocument.Image = My.Resources.Resources.Scanner
        Me.btnScanDocument.Location = New System.Drawing.Point(322, 60)
        Me.btnScanDocument.Name = "btnScanDocument"
        Me.btnScanDocument.Size = New System.Drawing.Size(130, 22)
        Me.btnScanDocument.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.Scanner
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.Scanner
        ToolTipTitleItem9.Text = "Scan a document to add it to the Clients record..."
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click this button to invoke the Scanning dialog for your scanner." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Please ensure it is tur" & _
        "ned on and connected before proceeding)"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem9)
        Me.btnScanDocument.SuperTip = SuperToolTip5
        Me.btnScanDocument.TabIndex = 12
        Me.btnScanDocument.Text = "Scan Document"
        '
        'btnSelectFile1
        '
        Me.btnSelectFile1.Image = My.Resources.Resources.files_16
        Me.btnSelectFile1.Location = New System.Drawing.Point(189, 60)
        Me.btnSelectFile1.Name = "btnSelectFile1"
        Me.btnSelectFile1.Size = New System.Drawing.Size(129, 22)
        Me.btnSelectFile1.StyleController = Me.LayoutControl1
        ToolTipTitleItem10.Appearance.Image = My.Resources.Resources.files_16
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.Image = My.Resources.Resources.files_16
        ToolTipTitleItem10.Text = "Select a file to add to the Clients record..."
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Select a document or image to be added to the Clients file from your computer."
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipItem10)
        Me.btnSelectFile1.SuperTip = SuperToolTip6
        Me.btnSelectFile1.TabIndex = 11
        Me.btnSelectFile1.Text = "Select File..."
        '
        'ddOwner
        '
        Me.ddOwner.Location = New System.Drawing.Point(107, 110)
        Me.ddOwner.Name = "ddOwner"
        Me.ddOwner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddOwner.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Name2")})
        Me.ddOwner.Properties.DisplayMember = "UserFirstLastName"
        Me.ddOwner.Properties.NullText = "<All>"
        Me.ddOwner.Properties.ValueMember = "UserID"
        Me.ddOwner.Size = New System.Drawing.Size(345, 20)
        Me.ddOwner.StyleController = Me.LayoutControl1
        Me.ddOwner.TabIndex = 10
        '
        'btnSelectScanner
        '
        Me.btnSelectScanner.Location = New System.Drawing.Point(12, 150)
        Me.btnSelectScanner.Name = "btnSelectScanner"
        Me.btnSelectScanner.Size = New System.Drawing.Size(151, 22)
        Me.btnSelectScanner.StyleController = Me.LayoutControl1
        Me.btnSelectScanner.TabIndex = 9
        Me.btnSelectScanner.Text = "<No scanner selected>"
        '
        'txtDocumentDescription
        '
        Me.txtDocumentDescription.Location = New System.Drawing.Point(107, 86)
        Me.txtDocumentDescription.Name = "txtDocumentDescription"
        Me.txtDocumentDescription.Size = New System.Drawing.Size(345, 20)
        Me.txtDocumentDescription.StyleController = Me.LayoutControl1
        Me.txtDocumentDescription.TabIndex = 8
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Cannot be empty"
        ConditionValidationRule3.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
        Me.DxValidationProvider1.SetValidationRule(Me.txtDocumentDescription, ConditionValidationRule3)
        '
        'btnSelectFile
        '
        Me.btnSelectFile.Location = New System.Drawing.Point(107, 36)
        Me.btnSelectFile.Name = "btnSelectFile"
        ToolTipTitleItem13.Appearance.Image = My.Resources.Resources.files_16
        ToolTipTitleItem13.Appearance.Options.UseImage = True
        ToolTipTitleItem13.Image = My.Resources.Resources.files_16
        ToolTipTitleItem13.Text = "Select a file"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Select a document or image to be added to the Clients file from your computer."
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.Scanner
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.Scanner
        ToolTipTitleItem4.Text = "Scan document to Client File"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click this button to invoke the Scanning dialog for your scanner." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Please ensure it is tur" & _
        "ned on and connected before proceeding)"
        SuperToolTip14.Items.Add(ToolTipTitleItem4)
        SuperToolTip14.Items.Add(ToolTipItem4)
        Me.btnSelectFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("btnSelectFile.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, SuperToolTip13, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Scan", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("btnSelectFile.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, SuperToolTip14, True)})
        Me.btnSelectFile.Size = New System.Drawing.Size(345, 20)
        Me.btnSelectFile.StyleController = Me.LayoutControl1
        Me.btnSelectFile.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DxValidationProvider1.SetValidationRule(Me.btnSelectFile, ConditionValidationRule5)
        '
        'ddClientList
        '
        Me.ddClientList.Location = New System.Drawing.Point(107, 12)
        Me.ddClientList.Name = "ddClientList"
        Me.ddClientList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClientList.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Client GUID", 74, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client First Last Name", 110, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Client Last First Name", 110, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FirstName", "First Name", 57, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Near], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LastName", "Last Name", 56, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientEntryTypeID", "", 211, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Near])})
        Me.ddClientList.Properties.DisplayMember = "ClientFirstLastName"
        Me.ddClientList.Properties.NullText = "No Client Selected"
        Me.ddClientList.Properties.ShowHeader = False
        Me.ddClientList.Properties.ValueMember = "ClientGUID"
        Me.ddClientList.Size = New System.Drawing.Size(345, 20)
        Me.ddClientList.StyleController = Me.LayoutControl1
        Me.ddClientList.TabIndex = 6
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "Cannot be empty"
        Me.DxValidationProvider1.SetValidationRule(Me.ddClientList, ConditionValidationRule6)
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(380, 134)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'btnCloseSave
        '
        Me.btnCloseSave.Image = My.Resources.Resources.files_save_16
        Me.btnCloseSave.Location = New System.Drawing.Point(222, 134)
        Me.btnCloseSave.Name = "btnCloseSave"
        Me.btnCloseSave.Size = New System.Drawing.Size(154, 22)
        Me.btnCloseSave.StyleController = Me.LayoutControl1
        Me.btnCloseSave.TabIndex = 4
        Me.btnCloseSave.Text = "Save && Close"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.ClientListDropdown, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.lciOwner, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(464, 199)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnCancel
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(368, 122)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(76, 57)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCloseSave
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(210, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(158, 57)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(155, 122)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(55, 57)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClientListDropdown
        '
        Me.ClientListDropdown.Control = Me.ddClientList
        Me.ClientListDropdown.CustomizationFormText = "ClientListDropdown"
        Me.ClientListDropdown.Location = New System.Drawing.Point(0, 0)
        Me.ClientListDropdown.Name = "ClientListDropdown"
        Me.ClientListDropdown.Size = New System.Drawing.Size(444, 24)
        Me.ClientListDropdown.Text = "Client:    "
        Me.ClientListDropdown.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDocumentDescription
        Me.LayoutControlItem2.CustomizationFormText = "File Description:    "
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(444, 24)
        Me.LayoutControlItem2.Text = "File Description:    "
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnSelectFile
        Me.LayoutControlItem1.CustomizationFormText = "File to be saved:    "
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(444, 24)
        Me.LayoutControlItem1.Text = "File to be saved:    "
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnSelectScanner
        Me.LayoutControlItem3.CustomizationFormText = "Selected scanner:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(155, 57)
        Me.LayoutControlItem3.Text = "Selected scanner:"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciOwner
        '
        Me.lciOwner.Control = Me.ddOwner
        Me.lciOwner.Location = New System.Drawing.Point(0, 98)
        Me.lciOwner.Name = "lciOwner"
        Me.lciOwner.Size = New System.Drawing.Size(444, 24)
        Me.lciOwner.Text = "Document owner"
        Me.lciOwner.TextSize = New System.Drawing.Size(92, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnSelectFile1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(177, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(133, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnScanDocument
        Me.LayoutControlItem8.Location = New System.Drawing.Point(310, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(177, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ClientDocumentAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 199)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientDocumentAdd"
        Me.Text = "Add document..."
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumentDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelectFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientListDropdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOwner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCloseSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddClientList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientListDropdown As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSelectFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDocumentDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnSelectScanner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnScanDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectFile1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddOwner As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciOwner As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
