Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClaimantDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClaimantDetails))
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboClaimant = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveClaimant = New DevExpress.XtraEditors.SimpleButton()
        Me.ClaimantMedicareReferenceNo = New DevExpress.XtraEditors.TextEdit()
        Me.ClaimantMedicareNumber = New DevExpress.XtraEditors.TextEdit()
        Me.ClaimantDateOfBirth = New DevExpress.XtraEditors.DateEdit()
        Me.ClaimantNameFamily = New DevExpress.XtraEditors.TextEdit()
        Me.ClaimantNameFirst = New DevExpress.XtraEditors.TextEdit()
        Me.ClaimantAddressLocalityPostcode = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClaimantAddressLine2 = New DevExpress.XtraEditors.TextEdit()
        Me.ClaimantAddressLine1 = New DevExpress.XtraEditors.TextEdit()
        Me.btnAddClaimant = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.MedicareBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciClaimant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgClaimantName = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgClaimantAddress = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAdd1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboClaimant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantMedicareReferenceNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantMedicareNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantDateOfBirth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantDateOfBirth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantNameFamily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantNameFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantAddressLocalityPostcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClaimant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgClaimantName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgClaimantAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cboClaimant)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnSaveClaimant)
        Me.LayoutControl1.Controls.Add(Me.ClaimantMedicareReferenceNo)
        Me.LayoutControl1.Controls.Add(Me.ClaimantMedicareNumber)
        Me.LayoutControl1.Controls.Add(Me.ClaimantDateOfBirth)
        Me.LayoutControl1.Controls.Add(Me.ClaimantNameFamily)
        Me.LayoutControl1.Controls.Add(Me.ClaimantNameFirst)
        Me.LayoutControl1.Controls.Add(Me.ClaimantAddressLocalityPostcode)
        Me.LayoutControl1.Controls.Add(Me.ClaimantAddressLine2)
        Me.LayoutControl1.Controls.Add(Me.ClaimantAddressLine1)
        Me.LayoutControl1.Controls.Add(Me.btnAddClaimant)
        Me.LayoutControl1.Controls.Add(Me.btnDelete)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(621, 305, 984, 690))
        Me.LayoutControl1.Root = Me.MedicareBase
        Me.LayoutControl1.Size = New System.Drawing.Size(704, 429)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboClaimant
        '
        Me.cboClaimant.Location = New System.Drawing.Point(77, 16)
        Me.cboClaimant.Name = "cboClaimant"
        Me.cboClaimant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboClaimant.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboClaimant.Size = New System.Drawing.Size(505, 22)
        Me.cboClaimant.StyleController = Me.LayoutControl1
        Me.cboClaimant.TabIndex = 87
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(588, 386)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.MinimumSize = New System.Drawing.Size(100, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 27)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'btnSaveClaimant
        '
        Me.btnSaveClaimant.Location = New System.Drawing.Point(482, 386)
        Me.btnSaveClaimant.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveClaimant.MinimumSize = New System.Drawing.Size(100, 0)
        Me.btnSaveClaimant.Name = "btnSaveClaimant"
        Me.btnSaveClaimant.Size = New System.Drawing.Size(100, 27)
        Me.btnSaveClaimant.StyleController = Me.LayoutControl1
        Me.btnSaveClaimant.TabIndex = 1
        Me.btnSaveClaimant.Text = "Save"
        '
        'ClaimantMedicareReferenceNo
        '
        Me.ClaimantMedicareReferenceNo.Location = New System.Drawing.Point(488, 153)
        Me.ClaimantMedicareReferenceNo.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantMedicareReferenceNo.Name = "ClaimantMedicareReferenceNo"
        Me.ClaimantMedicareReferenceNo.Properties.MaxLength = 1
        Me.ClaimantMedicareReferenceNo.Size = New System.Drawing.Size(50, 22)
        Me.ClaimantMedicareReferenceNo.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Claimant Medicare Ref."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "The claimants individual Reference Number (found to the left of the claimants nam" & _
    "e on their Medicare card), when the patient and claimant are not one and the sam" & _
    "e."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ClaimantMedicareReferenceNo.SuperTip = SuperToolTip1
        Me.ClaimantMedicareReferenceNo.TabIndex = 14
        '
        'ClaimantMedicareNumber
        '
        Me.ClaimantMedicareNumber.Location = New System.Drawing.Point(171, 153)
        Me.ClaimantMedicareNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantMedicareNumber.Name = "ClaimantMedicareNumber"
        Me.ClaimantMedicareNumber.Properties.MaxLength = 10
        Me.ClaimantMedicareNumber.Size = New System.Drawing.Size(171, 22)
        Me.ClaimantMedicareNumber.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Claimant Medicare Number"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "The claimants Medicare Card number when the patient and claimant are not one and " & _
    "the same."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ClaimantMedicareNumber.SuperTip = SuperToolTip2
        Me.ClaimantMedicareNumber.TabIndex = 13
        '
        'ClaimantDateOfBirth
        '
        Me.ClaimantDateOfBirth.EditValue = Nothing
        Me.ClaimantDateOfBirth.Location = New System.Drawing.Point(171, 181)
        Me.ClaimantDateOfBirth.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantDateOfBirth.Name = "ClaimantDateOfBirth"
        Me.ClaimantDateOfBirth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantDateOfBirth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantDateOfBirth.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ClaimantDateOfBirth.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ClaimantDateOfBirth.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Size = New System.Drawing.Size(171, 22)
        Me.ClaimantDateOfBirth.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Claimant Date of Birth"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "The claimants Date of Birth, where a claimant is specified."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ClaimantDateOfBirth.SuperTip = SuperToolTip3
        Me.ClaimantDateOfBirth.TabIndex = 12
        '
        'ClaimantNameFamily
        '
        Me.ClaimantNameFamily.Location = New System.Drawing.Point(171, 125)
        Me.ClaimantNameFamily.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantNameFamily.Name = "ClaimantNameFamily"
        Me.ClaimantNameFamily.Properties.MaxLength = 40
        Me.ClaimantNameFamily.Size = New System.Drawing.Size(171, 22)
        Me.ClaimantNameFamily.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Text = "Claimant Family Name"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "The claimants family name when the patient and the claimant are not one and the s" & _
    "ame. Required if claimant is not the patient."
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "40 characters max."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.ClaimantNameFamily.SuperTip = SuperToolTip4
        Me.ClaimantNameFamily.TabIndex = 11
        '
        'ClaimantNameFirst
        '
        Me.ClaimantNameFirst.Location = New System.Drawing.Point(171, 97)
        Me.ClaimantNameFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantNameFirst.Name = "ClaimantNameFirst"
        Me.ClaimantNameFirst.Properties.MaxLength = 40
        Me.ClaimantNameFirst.Size = New System.Drawing.Size(171, 22)
        Me.ClaimantNameFirst.StyleController = Me.LayoutControl1
        ToolTipTitleItem6.Text = "Claimant First Name"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "The claimants first name when the patient and claimant are not one and the same. " & _
    "Required if claimant is not the patient"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "40 characters"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.ClaimantNameFirst.SuperTip = SuperToolTip5
        Me.ClaimantNameFirst.TabIndex = 10
        '
        'ClaimantAddressLocalityPostcode
        '
        Me.ClaimantAddressLocalityPostcode.Location = New System.Drawing.Point(131, 318)
        Me.ClaimantAddressLocalityPostcode.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantAddressLocalityPostcode.Name = "ClaimantAddressLocalityPostcode"
        Me.ClaimantAddressLocalityPostcode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ClaimantAddressLocalityPostcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantAddressLocalityPostcode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "PostcodeGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 50, "Suburb"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateText", "State")})
        Me.ClaimantAddressLocalityPostcode.Properties.DisplayMember = "Suburb"
        Me.ClaimantAddressLocalityPostcode.Properties.NullText = "Not Defined"
        Me.ClaimantAddressLocalityPostcode.Properties.ValueMember = "PostcodeGUID"
        Me.ClaimantAddressLocalityPostcode.Size = New System.Drawing.Size(229, 22)
        Me.ClaimantAddressLocalityPostcode.StyleController = Me.LayoutControl1
        ToolTipTitleItem8.Text = "Claimant Address Locality"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "The locality of the temporary address to be used for the claim."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ClaimantAddressLocalityPostcode.SuperTip = SuperToolTip6
        Me.ClaimantAddressLocalityPostcode.TabIndex = 6
        '
        'ClaimantAddressLine2
        '
        Me.ClaimantAddressLine2.Location = New System.Drawing.Point(131, 290)
        Me.ClaimantAddressLine2.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantAddressLine2.Name = "ClaimantAddressLine2"
        Me.ClaimantAddressLine2.Properties.MaxLength = 40
        Me.ClaimantAddressLine2.Size = New System.Drawing.Size(542, 22)
        Me.ClaimantAddressLine2.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Claimant Address Line 2"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Second line of the temporary address to be used for the claim."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "40 characters max."
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.ClaimantAddressLine2.SuperTip = SuperToolTip7
        Me.ClaimantAddressLine2.TabIndex = 5
        '
        'ClaimantAddressLine1
        '
        Me.ClaimantAddressLine1.Location = New System.Drawing.Point(131, 262)
        Me.ClaimantAddressLine1.Margin = New System.Windows.Forms.Padding(4)
        Me.ClaimantAddressLine1.Name = "ClaimantAddressLine1"
        Me.ClaimantAddressLine1.Properties.MaxLength = 40
        Me.ClaimantAddressLine1.Size = New System.Drawing.Size(542, 22)
        Me.ClaimantAddressLine1.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Text = "Claimant Address Line 1"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "40 characters max."
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        Me.ClaimantAddressLine1.SuperTip = SuperToolTip8
        Me.ClaimantAddressLine1.TabIndex = 4
        '
        'btnAddClaimant
        '
        Me.btnAddClaimant.Location = New System.Drawing.Point(588, 16)
        Me.btnAddClaimant.MinimumSize = New System.Drawing.Size(100, 0)
        Me.btnAddClaimant.Name = "btnAddClaimant"
        Me.btnAddClaimant.Size = New System.Drawing.Size(100, 27)
        Me.btnAddClaimant.StyleController = Me.LayoutControl1
        Me.btnAddClaimant.TabIndex = 88
        Me.btnAddClaimant.Text = "Add"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(376, 386)
        Me.btnDelete.MinimumSize = New System.Drawing.Size(100, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 27)
        Me.btnDelete.StyleController = Me.LayoutControl1
        Me.btnDelete.TabIndex = 88
        Me.btnDelete.Text = "Delete"
        '
        'MedicareBase
        '
        Me.MedicareBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MedicareBase.GroupBordersVisible = False
        Me.MedicareBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.lciClaimant, Me.lcgClaimantName, Me.lcgClaimantAddress, Me.EmptySpaceItem6, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.LayoutControlItem21, Me.lciAdd, Me.lciAdd1})
        Me.MedicareBase.Location = New System.Drawing.Point(0, 0)
        Me.MedicareBase.Name = "Root"
        Me.MedicareBase.Size = New System.Drawing.Size(704, 429)
        Me.MedicareBase.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnClose
        Me.LayoutControlItem22.Location = New System.Drawing.Point(572, 370)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(106, 33)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'lciClaimant
        '
        Me.lciClaimant.Control = Me.cboClaimant
        Me.lciClaimant.Location = New System.Drawing.Point(0, 0)
        Me.lciClaimant.Name = "lciClaimant"
        Me.lciClaimant.Size = New System.Drawing.Size(572, 33)
        Me.lciClaimant.Text = "Claimant"
        Me.lciClaimant.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciClaimant.TextSize = New System.Drawing.Size(60, 16)
        Me.lciClaimant.TextToControlDistance = 1
        '
        'lcgClaimantName
        '
        Me.lcgClaimantName.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem8, Me.EmptySpaceItem3, Me.EmptySpaceItem1})
        Me.lcgClaimantName.Location = New System.Drawing.Point(0, 43)
        Me.lcgClaimantName.Name = "lcgClaimantName"
        Me.lcgClaimantName.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.lcgClaimantName.Size = New System.Drawing.Size(678, 165)
        Me.lcgClaimantName.Text = "Name"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ClaimantNameFirst
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(317, 28)
        Me.LayoutControlItem7.Text = "First Name"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(137, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ClaimantNameFamily
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(317, 28)
        Me.LayoutControlItem8.Text = "Family Name"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(137, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ClaimantDateOfBirth
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(317, 28)
        Me.LayoutControlItem9.Text = "Date of Birth"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(137, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(317, 28)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(331, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ClaimantMedicareNumber
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(317, 28)
        Me.LayoutControlItem10.Text = "Medicare Number"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(137, 16)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ClaimantMedicareReferenceNo
        Me.LayoutControlItem11.Location = New System.Drawing.Point(317, 56)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(196, 28)
        Me.LayoutControlItem11.Text = "Medicare Reference No."
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(137, 16)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(513, 56)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(135, 28)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(317, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(331, 28)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(317, 84)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(331, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgClaimantAddress
        '
        Me.lcgClaimantAddress.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem4})
        Me.lcgClaimantAddress.Location = New System.Drawing.Point(0, 208)
        Me.lcgClaimantAddress.Name = "lcgClaimantAddress"
        Me.lcgClaimantAddress.Size = New System.Drawing.Size(678, 137)
        Me.lcgClaimantAddress.Text = "Address"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ClaimantAddressLine1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(648, 28)
        Me.LayoutControlItem1.Text = "Address Line 1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ClaimantAddressLine2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(648, 28)
        Me.LayoutControlItem2.Text = "Address Line 2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ClaimantAddressLocalityPostcode
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(335, 28)
        Me.LayoutControlItem3.Text = "Suburb/Postcode"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 16)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(335, 56)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(313, 28)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 370)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(360, 33)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 345)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(678, 25)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 33)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(678, 10)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnSaveClaimant
        Me.LayoutControlItem21.Location = New System.Drawing.Point(466, 370)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(106, 33)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'lciAdd
        '
        Me.lciAdd.Control = Me.btnAddClaimant
        Me.lciAdd.Location = New System.Drawing.Point(572, 0)
        Me.lciAdd.Name = "lciAdd"
        Me.lciAdd.Size = New System.Drawing.Size(106, 33)
        Me.lciAdd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdd.TextVisible = False
        '
        'lciAdd1
        '
        Me.lciAdd1.Control = Me.btnDelete
        Me.lciAdd1.CustomizationFormText = "lciAdd"
        Me.lciAdd1.Location = New System.Drawing.Point(360, 370)
        Me.lciAdd1.Name = "lciAdd1"
        Me.lciAdd1.Size = New System.Drawing.Size(106, 33)
        Me.lciAdd1.Text = "lciAdd"
        Me.lciAdd1.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdd1.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 588)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(759, 22)
        Me.EmptySpaceItem15.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClaimantDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 429)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ClaimantDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Claimant Details"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboClaimant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantMedicareReferenceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantMedicareNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantDateOfBirth.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantDateOfBirth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantNameFamily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantNameFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantAddressLocalityPostcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClaimant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgClaimantName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgClaimantAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents MedicareBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClaimantMedicareReferenceNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClaimantMedicareNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClaimantDateOfBirth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ClaimantNameFamily As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClaimantNameFirst As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClaimantAddressLocalityPostcode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClaimantAddressLine2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClaimantAddressLine1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcgClaimantAddress As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgClaimantName As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveClaimant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboClaimant As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciClaimant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAddClaimant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciAdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAdd1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
