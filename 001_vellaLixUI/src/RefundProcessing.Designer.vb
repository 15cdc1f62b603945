Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RefundProcessing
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
        Me.ddPaymentType1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ddPractitioner = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddLocation = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtBalance = New DevExpress.XtraEditors.TextEdit()
        Me.btnPaymentProcess3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPaymentProcess2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTyroEftpos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAmount1 = New DevExpress.XtraEditors.TextEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSetAsPreferred = New DevExpress.XtraEditors.CheckEdit()
        Me.dteDate = New DevExpress.XtraEditors.DateEdit()
        Me.SetAsPreferredLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblExplain = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblClaimItemDetails = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lciPaymentAmount1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPaymentMethod1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLocation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPractitioner = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.RefundNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.ddPaymentType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSetAsPreferred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetAsPreferredLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExplain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblClaimItemDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPaymentAmount1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPaymentMethod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPractitioner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ddPaymentType1
        '
        Me.ddPaymentType1.Location = New System.Drawing.Point(103, 84)
        Me.ddPaymentType1.Name = "ddPaymentType1"
        Me.ddPaymentType1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ddPaymentType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPaymentType1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "Payment Method"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Notes", "Notes", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddPaymentType1.Properties.NullText = "Select..."
        Me.ddPaymentType1.Properties.ShowHeader = False
        Me.ddPaymentType1.Size = New System.Drawing.Size(196, 20)
        Me.ddPaymentType1.StyleController = Me.LayoutControl1
        Me.ddPaymentType1.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ddPractitioner)
        Me.LayoutControl1.Controls.Add(Me.ddLocation)
        Me.LayoutControl1.Controls.Add(Me.txtBalance)
        Me.LayoutControl1.Controls.Add(Me.btnPaymentProcess3)
        Me.LayoutControl1.Controls.Add(Me.btnPaymentProcess2)
        Me.LayoutControl1.Controls.Add(Me.btnTyroEftpos)
        Me.LayoutControl1.Controls.Add(Me.txtAmount1)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.ddPaymentType1)
        Me.LayoutControl1.Controls.Add(Me.chkSetAsPreferred)
        Me.LayoutControl1.Controls.Add(Me.dteDate)
        Me.LayoutControl1.Controls.Add(Me.RefundNotes)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SetAsPreferredLayoutControlItem, Me.LayoutControlItem1, Me.LayoutControlItem9, Me.LayoutControlItem8})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1126, 169, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(412, 478)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ddPractitioner
        '
        Me.ddPractitioner.Location = New System.Drawing.Point(103, 132)
        Me.ddPractitioner.Name = "ddPractitioner"
        Me.ddPractitioner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitioner.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "UserFirstLastName")})
        Me.ddPractitioner.Properties.DisplayMember = "UserFirstLastName"
        Me.ddPractitioner.Properties.NullText = "Select..."
        Me.ddPractitioner.Properties.ShowHeader = False
        Me.ddPractitioner.Properties.ValueMember = "UserID"
        Me.ddPractitioner.Size = New System.Drawing.Size(196, 20)
        Me.ddPractitioner.StyleController = Me.LayoutControl1
        Me.ddPractitioner.TabIndex = 12
        '
        'ddLocation
        '
        Me.ddLocation.Location = New System.Drawing.Point(103, 108)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddLocation.Properties.DisplayMember = "Location"
        Me.ddLocation.Properties.NullText = "Select..."
        Me.ddLocation.Properties.ValueMember = "LocationID"
        Me.ddLocation.Size = New System.Drawing.Size(196, 20)
        Me.ddLocation.StyleController = Me.LayoutControl1
        Me.ddLocation.TabIndex = 11
        '
        'txtBalance
        '
        Me.txtBalance.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalance.Location = New System.Drawing.Point(103, 36)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBalance.Properties.Mask.EditMask = "c"
        Me.txtBalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBalance.Properties.Mask.SaveLiteral = False
        Me.txtBalance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBalance.Properties.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(196, 20)
        Me.txtBalance.StyleController = Me.LayoutControl1
        Me.txtBalance.TabIndex = 10
        '
        'btnPaymentProcess3
        '
        Me.btnPaymentProcess3.Enabled = False
        Me.btnPaymentProcess3.Location = New System.Drawing.Point(133, 92)
        Me.btnPaymentProcess3.Name = "btnPaymentProcess3"
        Me.btnPaymentProcess3.Size = New System.Drawing.Size(536, 22)
        Me.btnPaymentProcess3.StyleController = Me.LayoutControl1
        Me.btnPaymentProcess3.TabIndex = 9
        Me.btnPaymentProcess3.Text = "EFTPOS"
        '
        'btnPaymentProcess2
        '
        Me.btnPaymentProcess2.Enabled = False
        Me.btnPaymentProcess2.Location = New System.Drawing.Point(133, 52)
        Me.btnPaymentProcess2.Name = "btnPaymentProcess2"
        Me.btnPaymentProcess2.Size = New System.Drawing.Size(536, 22)
        Me.btnPaymentProcess2.StyleController = Me.LayoutControl1
        Me.btnPaymentProcess2.TabIndex = 8
        Me.btnPaymentProcess2.Text = "EFTPOS"
        '
        'btnTyroEftpos
        '
        Me.btnTyroEftpos.Location = New System.Drawing.Point(326, 60)
        Me.btnTyroEftpos.Name = "btnTyroEftpos"
        Me.btnTyroEftpos.Size = New System.Drawing.Size(321, 22)
        Me.btnTyroEftpos.StyleController = Me.LayoutControl1
        Me.btnTyroEftpos.TabIndex = 5
        Me.btnTyroEftpos.Text = "Tyro EFTPOS"
        '
        'txtAmount1
        '
        Me.txtAmount1.EditValue = ""
        Me.txtAmount1.Location = New System.Drawing.Point(103, 60)
        Me.txtAmount1.Name = "txtAmount1"
        Me.txtAmount1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAmount1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAmount1.Properties.DisplayFormat.FormatString = "c2"
        Me.txtAmount1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmount1.Properties.EditFormat.FormatString = "c2"
        Me.txtAmount1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAmount1.Properties.Mask.EditMask = "c"
        Me.txtAmount1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount1.Properties.Mask.SaveLiteral = False
        Me.txtAmount1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmount1.Properties.NullText = "Benefit Amount"
        Me.txtAmount1.Properties.NullValuePrompt = "Benefit Amount"
        Me.txtAmount1.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtAmount1.Properties.ValidateOnEnterKey = True
        Me.txtAmount1.Size = New System.Drawing.Size(196, 20)
        Me.txtAmount1.StyleController = Me.LayoutControl1
        Me.txtAmount1.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(12, 444)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(266, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(282, 444)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(118, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'chkSetAsPreferred
        '
        Me.chkSetAsPreferred.EditValue = True
        Me.chkSetAsPreferred.Location = New System.Drawing.Point(326, 86)
        Me.chkSetAsPreferred.Name = "chkSetAsPreferred"
        Me.chkSetAsPreferred.Properties.Caption = "Set as Preferred Payment Method"
        Me.chkSetAsPreferred.Size = New System.Drawing.Size(321, 19)
        Me.chkSetAsPreferred.StyleController = Me.LayoutControl1
        Me.chkSetAsPreferred.TabIndex = 1
        '
        'dteDate
        '
        Me.dteDate.EditValue = Nothing
        Me.dteDate.Location = New System.Drawing.Point(103, 12)
        Me.dteDate.Name = "dteDate"
        Me.dteDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDate.Size = New System.Drawing.Size(196, 20)
        Me.dteDate.StyleController = Me.LayoutControl1
        Me.dteDate.TabIndex = 13
        '
        'SetAsPreferredLayoutControlItem
        '
        Me.SetAsPreferredLayoutControlItem.Control = Me.chkSetAsPreferred
        Me.SetAsPreferredLayoutControlItem.CustomizationFormText = "LayoutControlItem3"
        Me.SetAsPreferredLayoutControlItem.Location = New System.Drawing.Point(314, 74)
        Me.SetAsPreferredLayoutControlItem.Name = "SetAsPreferredLayoutControlItem"
        Me.SetAsPreferredLayoutControlItem.Size = New System.Drawing.Size(325, 23)
        Me.SetAsPreferredLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SetAsPreferredLayoutControlItem.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnTyroEftpos
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(314, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(325, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnPaymentProcess3
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(121, 80)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(540, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnPaymentProcess2
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(121, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(540, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.lblExplain, Me.LayoutControlItem2, Me.lblClaimItemDetails, Me.lciPaymentAmount1, Me.lciPaymentMethod1, Me.lciLocation, Me.lciPractitioner, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(412, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnOK
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 432)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(270, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnCancel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(270, 432)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(122, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 278)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(392, 137)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblExplain
        '
        Me.lblExplain.AllowHotTrack = False
        Me.lblExplain.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblExplain.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblExplain.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblExplain.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblExplain.Location = New System.Drawing.Point(0, 237)
        Me.lblExplain.MinSize = New System.Drawing.Size(54, 24)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(392, 41)
        Me.lblExplain.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblExplain.Text = "Select a Refund Method"
        Me.lblExplain.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblExplain.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtBalance
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItem2.Text = "Balance:"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'lblClaimItemDetails
        '
        Me.lblClaimItemDetails.AllowHotTrack = False
        Me.lblClaimItemDetails.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblClaimItemDetails.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblClaimItemDetails.Location = New System.Drawing.Point(0, 415)
        Me.lblClaimItemDetails.Name = "lblClaimItemDetails"
        Me.lblClaimItemDetails.Size = New System.Drawing.Size(392, 17)
        Me.lblClaimItemDetails.Text = " "
        Me.lblClaimItemDetails.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblClaimItemDetails.TextSize = New System.Drawing.Size(3, 13)
        '
        'lciPaymentAmount1
        '
        Me.lciPaymentAmount1.Control = Me.txtAmount1
        Me.lciPaymentAmount1.CustomizationFormText = "Amount 1:"
        Me.lciPaymentAmount1.Location = New System.Drawing.Point(0, 48)
        Me.lciPaymentAmount1.Name = "lciPaymentAmount1"
        Me.lciPaymentAmount1.Size = New System.Drawing.Size(291, 24)
        Me.lciPaymentAmount1.Text = "Refund Amount:"
        Me.lciPaymentAmount1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPaymentAmount1.TextSize = New System.Drawing.Size(86, 13)
        Me.lciPaymentAmount1.TextToControlDistance = 5
        '
        'lciPaymentMethod1
        '
        Me.lciPaymentMethod1.Control = Me.ddPaymentType1
        Me.lciPaymentMethod1.CustomizationFormText = "LayoutControlItem2"
        Me.lciPaymentMethod1.Location = New System.Drawing.Point(0, 72)
        Me.lciPaymentMethod1.Name = "lciPaymentMethod1"
        Me.lciPaymentMethod1.Size = New System.Drawing.Size(291, 24)
        Me.lciPaymentMethod1.Text = "Refund Method:"
        Me.lciPaymentMethod1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPaymentMethod1.TextSize = New System.Drawing.Size(86, 13)
        Me.lciPaymentMethod1.TextToControlDistance = 5
        '
        'lciLocation
        '
        Me.lciLocation.Control = Me.ddLocation
        Me.lciLocation.CustomizationFormText = "Location:"
        Me.lciLocation.Location = New System.Drawing.Point(0, 96)
        Me.lciLocation.Name = "lciLocation"
        Me.lciLocation.Size = New System.Drawing.Size(291, 24)
        Me.lciLocation.Text = "Location:"
        Me.lciLocation.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciLocation.TextSize = New System.Drawing.Size(86, 13)
        Me.lciLocation.TextToControlDistance = 5
        '
        'lciPractitioner
        '
        Me.lciPractitioner.Control = Me.ddPractitioner
        Me.lciPractitioner.Location = New System.Drawing.Point(0, 120)
        Me.lciPractitioner.Name = "lciPractitioner"
        Me.lciPractitioner.Size = New System.Drawing.Size(291, 24)
        Me.lciPractitioner.Text = "Practitioner:"
        Me.lciPractitioner.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPractitioner.TextSize = New System.Drawing.Size(86, 13)
        Me.lciPractitioner.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(291, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(101, 144)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dteDate
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItem3.Text = "Refund Date:"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'RefundNotes
        '
        Me.RefundNotes.Location = New System.Drawing.Point(103, 156)
        Me.RefundNotes.Name = "RefundNotes"
        Me.RefundNotes.Size = New System.Drawing.Size(297, 89)
        Me.RefundNotes.StyleController = Me.LayoutControl1
        Me.RefundNotes.TabIndex = 14
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RefundNotes
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(49, 20)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(392, 93)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Notes:"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'RefundProcessing
        '
        Me.ClientSize = New System.Drawing.Size(412, 478)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "RefundProcessing"
        Me.Text = "Refund Details"
        CType(Me.ddPaymentType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSetAsPreferred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetAsPreferredLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExplain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblClaimItemDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPaymentAmount1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPaymentMethod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPractitioner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ddPaymentType1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkSetAsPreferred As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtAmount1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPaymentMethod1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SetAsPreferredLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPaymentAmount1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTyroEftpos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnPaymentProcess3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPaymentProcess2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblExplain As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents txtBalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblClaimItemDetails As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ddPractitioner As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddLocation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciLocation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPractitioner As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dteDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefundNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
