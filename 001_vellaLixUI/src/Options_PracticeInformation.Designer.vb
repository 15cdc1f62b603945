Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_PracticeInformation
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtGSTRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtDivisionOfGP = New DevExpress.XtraEditors.TextEdit()
        Me.txtNDISRegistrationNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LocationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationAddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationAddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostcodeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LocationPhoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationEmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationColourColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.chkLocationInactive = New DevExpress.XtraEditors.CheckEdit()
        Me.LocationsDataNavigator = New DevExpress.XtraEditors.DataNavigator()
        Me.LocationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LocationFaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txtLocationAbbreviation = New DevExpress.XtraEditors.TextEdit()
        Me.ddLocationType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtABN = New DevExpress.XtraEditors.TextEdit()
        Me.teBankName = New DevExpress.XtraEditors.TextEdit()
        Me.teBankSuburb = New DevExpress.XtraEditors.TextEdit()
        Me.teBSBNumber = New DevExpress.XtraEditors.TextEdit()
        Me.teBankAccountName = New DevExpress.XtraEditors.TextEdit()
        Me.teBankAccountNumber = New DevExpress.XtraEditors.TextEdit()
        Me.PracticeNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PracticeHealthIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Root1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNDISRegistrationNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionsErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtGSTRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDivisionOfGP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNDISRegistrationNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationPhoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationColourColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLocationInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocationAbbreviation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtABN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBankSuburb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBSBNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBankAccountName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBankAccountNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PracticeNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PracticeHealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNDISRegistrationNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtGSTRate)
        Me.LayoutControl1.Controls.Add(Me.txtDivisionOfGP)
        Me.LayoutControl1.Controls.Add(Me.txtNDISRegistrationNumber)
        Me.LayoutControl1.Controls.Add(Me.LocationTextEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationAddressLine1TextEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationAddressLine2TextEdit)
        Me.LayoutControl1.Controls.Add(Me.PostcodeIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationPhoneTextEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationEmailTextEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationColourColorEdit)
        Me.LayoutControl1.Controls.Add(Me.chkLocationInactive)
        Me.LayoutControl1.Controls.Add(Me.LocationsDataNavigator)
        Me.LayoutControl1.Controls.Add(Me.LocationFaxTextEdit)
        Me.LayoutControl1.Controls.Add(Me.txtLocationAbbreviation)
        Me.LayoutControl1.Controls.Add(Me.ddLocationType)
        Me.LayoutControl1.Controls.Add(Me.txtABN)
        Me.LayoutControl1.Controls.Add(Me.teBankName)
        Me.LayoutControl1.Controls.Add(Me.teBankSuburb)
        Me.LayoutControl1.Controls.Add(Me.teBSBNumber)
        Me.LayoutControl1.Controls.Add(Me.teBankAccountName)
        Me.LayoutControl1.Controls.Add(Me.teBankAccountNumber)
        Me.LayoutControl1.Controls.Add(Me.PracticeNameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.PracticeHealthIdentifierTextEdit)
        Me.LayoutControl1.Controls.Add(Me.LocationIDTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(676, 356, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(660, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtGSTRate
        '
        Me.txtGSTRate.EditValue = New Decimal(New Integer() {100, 0, 0, 65536})
        Me.txtGSTRate.Enabled = False
        Me.txtGSTRate.Location = New System.Drawing.Point(218, 598)
        Me.txtGSTRate.Name = "txtGSTRate"
        Me.txtGSTRate.Properties.Mask.EditMask = "f1"
        Me.txtGSTRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGSTRate.Properties.ReadOnly = True
        Me.txtGSTRate.Size = New System.Drawing.Size(410, 20)
        Me.txtGSTRate.StyleController = Me.LayoutControl1
        Me.txtGSTRate.TabIndex = 1
        '
        'txtDivisionOfGP
        '
        Me.txtDivisionOfGP.Location = New System.Drawing.Point(218, 624)
        Me.txtDivisionOfGP.Name = "txtDivisionOfGP"
        Me.txtDivisionOfGP.Size = New System.Drawing.Size(410, 20)
        Me.txtDivisionOfGP.StyleController = Me.LayoutControl1
        Me.txtDivisionOfGP.TabIndex = 21
        '
        'txtNDISRegistrationNumber
        '
        Me.txtNDISRegistrationNumber.Location = New System.Drawing.Point(217, 649)
        Me.txtNDISRegistrationNumber.Name = "txtNDISRegistrationNumber"
        Me.txtNDISRegistrationNumber.Size = New System.Drawing.Size(412, 20)
        Me.txtNDISRegistrationNumber.StyleController = Me.LayoutControl1
        Me.txtNDISRegistrationNumber.TabIndex = 24
        '
        'LocationTextEdit
        '
        Me.LocationTextEdit.Location = New System.Drawing.Point(157, 105)
        Me.LocationTextEdit.Name = "LocationTextEdit"
        Me.LocationTextEdit.Size = New System.Drawing.Size(271, 20)
        Me.LocationTextEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Text = "Location Name"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "This is the commonly used name to describe your location." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Usually it is the Suburb in which your P" & _
    "ractice is located"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LocationTextEdit.SuperTip = SuperToolTip1
        Me.LocationTextEdit.TabIndex = 0
        '
        'LocationAddressLine1TextEdit
        '
        Me.LocationAddressLine1TextEdit.Location = New System.Drawing.Point(157, 131)
        Me.LocationAddressLine1TextEdit.Name = "LocationAddressLine1TextEdit"
        Me.LocationAddressLine1TextEdit.Size = New System.Drawing.Size(471, 20)
        Me.LocationAddressLine1TextEdit.StyleController = Me.LayoutControl1
        Me.LocationAddressLine1TextEdit.TabIndex = 1
        '
        'LocationAddressLine2TextEdit
        '
        Me.LocationAddressLine2TextEdit.Location = New System.Drawing.Point(157, 157)
        Me.LocationAddressLine2TextEdit.Name = "LocationAddressLine2TextEdit"
        Me.LocationAddressLine2TextEdit.Size = New System.Drawing.Size(471, 20)
        Me.LocationAddressLine2TextEdit.StyleController = Me.LayoutControl1
        Me.LocationAddressLine2TextEdit.TabIndex = 2
        '
        'PostcodeIDLookUpEdit
        '
        Me.PostcodeIDLookUpEdit.Location = New System.Drawing.Point(157, 183)
        Me.PostcodeIDLookUpEdit.Name = "PostcodeIDLookUpEdit"
        Me.PostcodeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PostcodeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "Postcode", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode")})
        Me.PostcodeIDLookUpEdit.Properties.DisplayMember = "Suburb"
        Me.PostcodeIDLookUpEdit.Properties.NullText = ""
        Me.PostcodeIDLookUpEdit.Properties.ValueMember = "This"
        Me.PostcodeIDLookUpEdit.Size = New System.Drawing.Size(471, 20)
        Me.PostcodeIDLookUpEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Text = "Suburb and Postcode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Select you Suburb or start typing to narrow down the options." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can add a new Postcode/Suburb via" & _
    " the Data Maintenance option under the Tools menu."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.PostcodeIDLookUpEdit.SuperTip = SuperToolTip2
        Me.PostcodeIDLookUpEdit.TabIndex = 3
        '
        'LocationPhoneTextEdit
        '
        Me.LocationPhoneTextEdit.Location = New System.Drawing.Point(157, 209)
        Me.LocationPhoneTextEdit.Name = "LocationPhoneTextEdit"
        Me.LocationPhoneTextEdit.Size = New System.Drawing.Size(173, 20)
        Me.LocationPhoneTextEdit.StyleController = Me.LayoutControl1
        Me.LocationPhoneTextEdit.TabIndex = 4
        '
        'LocationEmailTextEdit
        '
        Me.LocationEmailTextEdit.Location = New System.Drawing.Point(157, 235)
        Me.LocationEmailTextEdit.Name = "LocationEmailTextEdit"
        Me.LocationEmailTextEdit.Size = New System.Drawing.Size(471, 20)
        Me.LocationEmailTextEdit.StyleController = Me.LayoutControl1
        Me.LocationEmailTextEdit.TabIndex = 5
        '
        'LocationColourColorEdit
        '
        Me.LocationColourColorEdit.EditValue = System.Drawing.Color.Empty
        Me.LocationColourColorEdit.Location = New System.Drawing.Point(157, 261)
        Me.LocationColourColorEdit.Name = "LocationColourColorEdit"
        Me.LocationColourColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationColourColorEdit.Properties.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LocationColourColorEdit.Properties.StoreColorAsInteger = True
        Me.LocationColourColorEdit.Size = New System.Drawing.Size(170, 20)
        Me.LocationColourColorEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Text = "Location Colour"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "This is the colour displayed in the Appointment Book that signifies this location." & _
    ""
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.LocationColourColorEdit.SuperTip = SuperToolTip3
        Me.LocationColourColorEdit.TabIndex = 8
        Me.LocationColourColorEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'chkLocationInactive
        '
        Me.chkLocationInactive.Location = New System.Drawing.Point(157, 287)
        Me.chkLocationInactive.Name = "chkLocationInactive"
        Me.chkLocationInactive.Properties.Caption = ""
        Me.chkLocationInactive.Size = New System.Drawing.Size(170, 19)
        Me.chkLocationInactive.StyleController = Me.LayoutControl1
        Me.chkLocationInactive.TabIndex = 20
        '
        'LocationsDataNavigator
        '
        Me.LocationsDataNavigator.Buttons.Append.Hint = "Add Location"
        Me.LocationsDataNavigator.Buttons.CancelEdit.Visible = False
        Me.LocationsDataNavigator.Buttons.EndEdit.Visible = False
        Me.LocationsDataNavigator.Buttons.First.Hint = "First Location in list"
        Me.LocationsDataNavigator.Buttons.Last.Hint = "Last Location in list"
        Me.LocationsDataNavigator.Buttons.Next.Hint = "Next Location in list"
        Me.LocationsDataNavigator.Buttons.NextPage.Visible = False
        Me.LocationsDataNavigator.Buttons.Prev.Hint = "Previous Location in list"
        Me.LocationsDataNavigator.Buttons.PrevPage.Visible = False
        Me.LocationsDataNavigator.Buttons.Remove.Hint = "Remove Location"
        Me.LocationsDataNavigator.Buttons.Remove.Visible = False
        Me.LocationsDataNavigator.DataSource = Me.LocationsBindingSource
        Me.LocationsDataNavigator.Location = New System.Drawing.Point(551, 105)
        Me.LocationsDataNavigator.Name = "LocationsDataNavigator"
        Me.LocationsDataNavigator.Size = New System.Drawing.Size(77, 19)
        Me.LocationsDataNavigator.StyleController = Me.LayoutControl1
        Me.LocationsDataNavigator.TabIndex = 9
        Me.LocationsDataNavigator.Text = "DataNavigator1"
        '
        'LocationFaxTextEdit
        '
        Me.LocationFaxTextEdit.Location = New System.Drawing.Point(461, 209)
        Me.LocationFaxTextEdit.Name = "LocationFaxTextEdit"
        Me.LocationFaxTextEdit.Size = New System.Drawing.Size(167, 20)
        Me.LocationFaxTextEdit.StyleController = Me.LayoutControl1
        Me.LocationFaxTextEdit.TabIndex = 6
        '
        'txtLocationAbbreviation
        '
        Me.txtLocationAbbreviation.Location = New System.Drawing.Point(458, 287)
        Me.txtLocationAbbreviation.Name = "txtLocationAbbreviation"
        Me.txtLocationAbbreviation.Size = New System.Drawing.Size(170, 20)
        Me.txtLocationAbbreviation.StyleController = Me.LayoutControl1
        Me.txtLocationAbbreviation.TabIndex = 7
        '
        'ddLocationType
        '
        Me.ddLocationType.Location = New System.Drawing.Point(404, 260)
        Me.ddLocationType.Name = "ddLocationType"
        Me.ddLocationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocationType.Properties.NullText = "<Not selected>"
        Me.ddLocationType.Size = New System.Drawing.Size(225, 20)
        Me.ddLocationType.StyleController = Me.LayoutControl1
        Me.ddLocationType.TabIndex = 23
        '
        'txtABN
        '
        Me.txtABN.Location = New System.Drawing.Point(218, 386)
        Me.txtABN.Name = "txtABN"
        Me.txtABN.Size = New System.Drawing.Size(304, 20)
        Me.txtABN.StyleController = Me.LayoutControl1
        Me.txtABN.TabIndex = 7
        '
        'teBankName
        '
        Me.teBankName.Location = New System.Drawing.Point(218, 412)
        Me.teBankName.Name = "teBankName"
        Me.teBankName.Size = New System.Drawing.Size(410, 20)
        Me.teBankName.StyleController = Me.LayoutControl1
        Me.teBankName.TabIndex = 7
        '
        'teBankSuburb
        '
        Me.teBankSuburb.Location = New System.Drawing.Point(218, 438)
        Me.teBankSuburb.Name = "teBankSuburb"
        Me.teBankSuburb.Size = New System.Drawing.Size(410, 20)
        Me.teBankSuburb.StyleController = Me.LayoutControl1
        Me.teBankSuburb.TabIndex = 5
        '
        'teBSBNumber
        '
        Me.teBSBNumber.Location = New System.Drawing.Point(218, 464)
        Me.teBSBNumber.Name = "teBSBNumber"
        Me.teBSBNumber.Size = New System.Drawing.Size(304, 20)
        Me.teBSBNumber.StyleController = Me.LayoutControl1
        Me.teBSBNumber.TabIndex = 8
        '
        'teBankAccountName
        '
        Me.teBankAccountName.Location = New System.Drawing.Point(218, 516)
        Me.teBankAccountName.Name = "teBankAccountName"
        Me.teBankAccountName.Size = New System.Drawing.Size(410, 20)
        Me.teBankAccountName.StyleController = Me.LayoutControl1
        Me.teBankAccountName.TabIndex = 4
        '
        'teBankAccountNumber
        '
        Me.teBankAccountNumber.Location = New System.Drawing.Point(218, 490)
        Me.teBankAccountNumber.Name = "teBankAccountNumber"
        Me.teBankAccountNumber.Size = New System.Drawing.Size(304, 20)
        Me.teBankAccountNumber.StyleController = Me.LayoutControl1
        Me.teBankAccountNumber.TabIndex = 9
        '
        'PracticeNameTextEdit
        '
        Me.PracticeNameTextEdit.EditValue = "Jallevio Allied Name"
        Me.PracticeNameTextEdit.Location = New System.Drawing.Point(205, 19)
        Me.PracticeNameTextEdit.Name = "PracticeNameTextEdit"
        Me.PracticeNameTextEdit.Size = New System.Drawing.Size(436, 20)
        Me.PracticeNameTextEdit.StyleController = Me.LayoutControl1
        Me.PracticeNameTextEdit.TabIndex = 0
        '
        'PracticeHealthIdentifierTextEdit
        '
        Me.PracticeHealthIdentifierTextEdit.Location = New System.Drawing.Point(205, 50)
        Me.PracticeHealthIdentifierTextEdit.Name = "PracticeHealthIdentifierTextEdit"
        Me.PracticeHealthIdentifierTextEdit.Size = New System.Drawing.Size(436, 20)
        Me.PracticeHealthIdentifierTextEdit.StyleController = Me.LayoutControl1
        Me.PracticeHealthIdentifierTextEdit.TabIndex = 22
        '
        'LocationIDTextEdit
        '
        Me.LocationIDTextEdit.Location = New System.Drawing.Point(496, 104)
        Me.LocationIDTextEdit.Name = "LocationIDTextEdit"
        Me.LocationIDTextEdit.Properties.ReadOnly = True
        Me.LocationIDTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.LocationIDTextEdit.StyleController = Me.LayoutControl1
        Me.LocationIDTextEdit.TabIndex = 25
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Root1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 7, 7)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 700)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'Root1
        '
        Me.Root1.CustomizationFormText = "LayoutControlGroup3"
        Me.Root1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root1.GroupBordersVisible = False
        Me.Root1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup7, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem19, Me.LayoutControlItem59})
        Me.Root1.Location = New System.Drawing.Point(0, 0)
        Me.Root1.Name = "Root1"
        Me.Root1.Size = New System.Drawing.Size(646, 686)
        Me.Root1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root1.Text = "Root"
        Me.Root1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "Other Details"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem17, Me.lciNDISRegistrationNumber})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 548)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(626, 118)
        Me.LayoutControlGroup4.Text = "Other Details"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtGSTRate
        Me.LayoutControlItem18.CustomizationFormText = "GST/Sales Tax Rate (%):"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem18.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem18.Text = "GST/Sales Tax Rate (%):"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtDivisionOfGP
        Me.LayoutControlItem17.CustomizationFormText = "ATAPS - Division of General Practice:"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem17.Text = "ATAPS - Division of General Practice:"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(183, 13)
        '
        'lciNDISRegistrationNumber
        '
        Me.lciNDISRegistrationNumber.Control = Me.txtNDISRegistrationNumber
        Me.lciNDISRegistrationNumber.CustomizationFormText = "NDIS - Registration Number"
        Me.lciNDISRegistrationNumber.Location = New System.Drawing.Point(0, 52)
        Me.lciNDISRegistrationNumber.Name = "lciNDISRegistrationNumber"
        Me.lciNDISRegistrationNumber.Size = New System.Drawing.Size(602, 24)
        Me.lciNDISRegistrationNumber.Text = "NDIS - Registration Number"
        Me.lciNDISRegistrationNumber.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "Locations"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem31, Me.LayoutControlItem26, Me.LayoutControlItem30, Me.LayoutControlItem49, Me.LayoutControlItem1})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(626, 250)
        Me.LayoutControlGroup5.Text = "Locations"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.LocationTextEdit
        Me.LayoutControlItem20.CustomizationFormText = "Name:"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(402, 26)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem20.Text = "Name:"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.LocationAddressLine1TextEdit
        Me.LayoutControlItem21.CustomizationFormText = "Address Line 1:"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem21.Text = "Address Line 1:"
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.LocationAddressLine2TextEdit
        Me.LayoutControlItem22.CustomizationFormText = "Address Line 2:"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem22.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem22.Text = "Address Line 2:"
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.PostcodeIDLookUpEdit
        Me.LayoutControlItem23.CustomizationFormText = "Suburb/Postcode:"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem23.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem23.Text = "Suburb/Postcode:"
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.LocationPhoneTextEdit
        Me.LayoutControlItem24.CustomizationFormText = "Phone:"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(304, 26)
        Me.LayoutControlItem24.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem24.Text = "Phone:"
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LocationEmailTextEdit
        Me.LayoutControlItem25.CustomizationFormText = "Email:"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem25.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem25.Text = "Email:"
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.LocationColourColorEdit
        Me.LayoutControlItem28.CustomizationFormText = "Colour:"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(301, 26)
        Me.LayoutControlItem28.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem28.Text = "Colour:"
        Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.chkLocationInactive
        Me.LayoutControlItem29.CustomizationFormText = "Inactive:"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(301, 26)
        Me.LayoutControlItem29.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem29.Text = "Inactive:"
        Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.LocationsDataNavigator
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(519, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem31.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.LocationFaxTextEdit
        Me.LayoutControlItem26.CustomizationFormText = "Fax:"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(304, 104)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(298, 26)
        Me.LayoutControlItem26.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem26.Text = "Fax:"
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtLocationAbbreviation
        Me.LayoutControlItem30.CustomizationFormText = "Abbreviation (3 char.):"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(301, 182)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(301, 26)
        Me.LayoutControlItem30.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem30.Text = "Abbreviation (3 char.):"
        Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.ddLocationType
        Me.LayoutControlItem49.CustomizationFormText = "Location Type"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(301, 156)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(100, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(301, 26)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.Text = "Location Type"
        Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LocationIDTextEdit
        Me.LayoutControlItem1.Location = New System.Drawing.Point(402, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem1.Text = "Location ID:"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "Bank Details"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem13, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem5, Me.LayoutControlItem16, Me.EmptySpaceItem2})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(626, 198)
        Me.LayoutControlGroup7.Text = "Bank Details"
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtABN
        Me.LayoutControlItem27.CustomizationFormText = "A.B.N. (Registered Business Number)"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(496, 26)
        Me.LayoutControlItem27.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem27.Text = "A.B.N. (Registered Business Number):"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.teBankName
        Me.LayoutControlItem9.CustomizationFormText = "Bank Name:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem9.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem9.Text = "Bank Name:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.teBankSuburb
        Me.LayoutControlItem7.CustomizationFormText = "Bank Suburb:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem7.Text = "Bank Suburb/Branch:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.teBSBNumber
        Me.LayoutControlItem13.CustomizationFormText = "Account B.S.B. Number:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(496, 26)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem13.Text = "Account B.S.B. Number:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(183, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(496, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(496, 78)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.teBankAccountName
        Me.LayoutControlItem5.CustomizationFormText = "Account Name:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(602, 26)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem5.Text = "Account Name:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.teBankAccountNumber
        Me.LayoutControlItem16.CustomizationFormText = "Account Number:"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(496, 26)
        Me.LayoutControlItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlItem16.Text = "Account Number:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(183, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(496, 104)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(106, 26)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 7)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(626, 7)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 305)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 7)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(626, 31)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 534)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 7)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(626, 14)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.Control = Me.PracticeNameTextEdit
        Me.LayoutControlItem19.CustomizationFormText = "Practice Name:"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(626, 24)
        Me.LayoutControlItem19.Text = "Practice Name:"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(183, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.PracticeHealthIdentifierTextEdit
        Me.LayoutControlItem59.CustomizationFormText = "Health Provider Identifier (HPI-O)"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(626, 24)
        Me.LayoutControlItem59.Text = "Health Provider Identifier (HPI-O)"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(183, 13)
        '
        'OptionsErrorProvider
        '
        Me.OptionsErrorProvider.ContainerControl = Me
        '
        'Options_PracticeInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_PracticeInformation"
        Me.Size = New System.Drawing.Size(660, 700)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtGSTRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDivisionOfGP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNDISRegistrationNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationAddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationAddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationPhoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationEmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationColourColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLocationInactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocationAbbreviation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocationType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtABN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBankSuburb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBSBNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBankAccountName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBankAccountNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PracticeNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PracticeHealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNDISRegistrationNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtGSTRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDivisionOfGP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNDISRegistrationNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationAddressLine1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationAddressLine2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostcodeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LocationPhoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationEmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocationColourColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents chkLocationInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LocationsDataNavigator As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents LocationFaxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLocationAbbreviation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ddLocationType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtABN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBankName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBankSuburb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBSBNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBankAccountName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teBankAccountNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PracticeNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PracticeHealthIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNDISRegistrationNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LocationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OptionsErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LocationIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
