Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_Invoices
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_Invoices))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ddStatementLocationAddress = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnStatementTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnChangeRefundNo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMultipleClientsPerThirdPartyInvoice = New DevExpress.XtraEditors.CheckEdit()
        Me.btnInvoiceTemplateLocation = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkInvoicePrintedConfirmation = New DevExpress.XtraEditors.CheckEdit()
        Me.ddThirdPartyInvoice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ddStandardInvoice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ddLocation = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkAllowInvoicePriceEditing = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUseDiffInvNosPerLocation = New DevExpress.XtraEditors.CheckEdit()
        Me.btnChangePaymentNo = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPracticeLogo = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnChangeInvoiceNo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkInvoicesUseClientID = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWatermark = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPaymentTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtWatermark = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutgrpInvoiceNumbering = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.layoutGroupSameNumbers = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkMultipleClientsPerInvoiceLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddApply = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnApply = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.btnQuoteTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddStatementLocationAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStatementTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultipleClientsPerThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInvoiceTemplateLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInvoicePrintedConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStandardInvoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowInvoicePriceEditing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseDiffInvNosPerLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPracticeLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInvoicesUseClientID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWatermark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPaymentTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWatermark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutgrpInvoiceNumbering, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutGroupSameNumbers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultipleClientsPerInvoiceLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddApply, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnQuoteTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnQuoteTemplate)
        Me.LayoutControl1.Controls.Add(Me.ddStatementLocationAddress)
        Me.LayoutControl1.Controls.Add(Me.btnStatementTemplate)
        Me.LayoutControl1.Controls.Add(Me.btnChangeRefundNo)
        Me.LayoutControl1.Controls.Add(Me.chkMultipleClientsPerThirdPartyInvoice)
        Me.LayoutControl1.Controls.Add(Me.btnInvoiceTemplateLocation)
        Me.LayoutControl1.Controls.Add(Me.chkInvoicePrintedConfirmation)
        Me.LayoutControl1.Controls.Add(Me.ddThirdPartyInvoice)
        Me.LayoutControl1.Controls.Add(Me.ddStandardInvoice)
        Me.LayoutControl1.Controls.Add(Me.ddLocation)
        Me.LayoutControl1.Controls.Add(Me.chkAllowInvoicePriceEditing)
        Me.LayoutControl1.Controls.Add(Me.chkUseDiffInvNosPerLocation)
        Me.LayoutControl1.Controls.Add(Me.btnChangePaymentNo)
        Me.LayoutControl1.Controls.Add(Me.txtPracticeLogo)
        Me.LayoutControl1.Controls.Add(Me.btnChangeInvoiceNo)
        Me.LayoutControl1.Controls.Add(Me.chkInvoicesUseClientID)
        Me.LayoutControl1.Controls.Add(Me.chkWatermark)
        Me.LayoutControl1.Controls.Add(Me.btnPaymentTemplate)
        Me.LayoutControl1.Controls.Add(Me.txtWatermark)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1257, 201, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(565, 564)
        Me.LayoutControl1.TabIndex = 16
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ddStatementLocationAddress
        '
        Me.ddStatementLocationAddress.Location = New System.Drawing.Point(130, 254)
        Me.ddStatementLocationAddress.Name = "ddStatementLocationAddress"
        Me.ddStatementLocationAddress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddStatementLocationAddress.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddStatementLocationAddress.Properties.NullText = "No location selected"
        Me.ddStatementLocationAddress.Size = New System.Drawing.Size(411, 20)
        Me.ddStatementLocationAddress.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.customerlocation_16x16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.customerlocation_16x16
        ToolTipTitleItem1.Text = "Location Address"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "The address of the selected Location will be used when creating the Invoice State" &
    "ment. (This is usually your main location or office)"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "If no Location is selected, the first location in the Practice Information sectio" &
    "n is used."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.ddStatementLocationAddress.SuperTip = SuperToolTip1
        Me.ddStatementLocationAddress.TabIndex = 29
        '
        'btnStatementTemplate
        '
        Me.btnStatementTemplate.Location = New System.Drawing.Point(130, 230)
        Me.btnStatementTemplate.Name = "btnStatementTemplate"
        Me.btnStatementTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnStatementTemplate.Size = New System.Drawing.Size(411, 20)
        Me.btnStatementTemplate.StyleController = Me.LayoutControl1
        Me.btnStatementTemplate.TabIndex = 28
        '
        'btnChangeRefundNo
        '
        Me.btnChangeRefundNo.Location = New System.Drawing.Point(318, 478)
        Me.btnChangeRefundNo.Name = "btnChangeRefundNo"
        Me.btnChangeRefundNo.Size = New System.Drawing.Size(211, 22)
        Me.btnChangeRefundNo.StyleController = Me.LayoutControl1
        Me.btnChangeRefundNo.TabIndex = 27
        Me.btnChangeRefundNo.Text = "Set Next Refund No."
        '
        'chkMultipleClientsPerThirdPartyInvoice
        '
        Me.DxErrorProvider1.SetError(Me.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice")
        Me.DxErrorProvider1.SetErrorType(Me.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.chkMultipleClientsPerThirdPartyInvoice.Location = New System.Drawing.Point(266, 314)
        Me.chkMultipleClientsPerThirdPartyInvoice.Name = "chkMultipleClientsPerThirdPartyInvoice"
        Me.chkMultipleClientsPerThirdPartyInvoice.Properties.Caption = "Multiple Clients per Invoice"
        Me.chkMultipleClientsPerThirdPartyInvoice.Size = New System.Drawing.Size(287, 19)
        Me.chkMultipleClientsPerThirdPartyInvoice.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Multiple Clients per Invoice"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkMultipleClientsPerThirdPartyInvoice.SuperTip = SuperToolTip2
        Me.chkMultipleClientsPerThirdPartyInvoice.TabIndex = 24
        '
        'btnInvoiceTemplateLocation
        '
        Me.btnInvoiceTemplateLocation.Location = New System.Drawing.Point(142, 12)
        Me.btnInvoiceTemplateLocation.Name = "btnInvoiceTemplateLocation"
        Me.btnInvoiceTemplateLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnInvoiceTemplateLocation.Size = New System.Drawing.Size(411, 20)
        Me.btnInvoiceTemplateLocation.StyleController = Me.LayoutControl1
        Me.btnInvoiceTemplateLocation.TabIndex = 17
        '
        'chkInvoicePrintedConfirmation
        '
        Me.DxErrorProvider1.SetError(Me.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" &
        "ectly - used to track which Invoices have been printed")
        Me.DxErrorProvider1.SetErrorType(Me.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.chkInvoicePrintedConfirmation.Location = New System.Drawing.Point(12, 337)
        Me.chkInvoicePrintedConfirmation.Name = "chkInvoicePrintedConfirmation"
        Me.chkInvoicePrintedConfirmation.Properties.Caption = """Invoice Printed"" prompt"
        Me.chkInvoicePrintedConfirmation.Size = New System.Drawing.Size(250, 19)
        Me.chkInvoicePrintedConfirmation.StyleController = Me.LayoutControl1
        Me.chkInvoicePrintedConfirmation.TabIndex = 22
        '
        'ddThirdPartyInvoice
        '
        Me.ddThirdPartyInvoice.Location = New System.Drawing.Point(130, 91)
        Me.ddThirdPartyInvoice.Name = "ddThirdPartyInvoice"
        Me.ddThirdPartyInvoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddThirdPartyInvoice.Size = New System.Drawing.Size(411, 20)
        Me.ddThirdPartyInvoice.StyleController = Me.LayoutControl1
        Me.ddThirdPartyInvoice.TabIndex = 21
        '
        'ddStandardInvoice
        '
        Me.ddStandardInvoice.Location = New System.Drawing.Point(130, 67)
        Me.ddStandardInvoice.Name = "ddStandardInvoice"
        Me.ddStandardInvoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddStandardInvoice.Size = New System.Drawing.Size(411, 20)
        Me.ddStandardInvoice.StyleController = Me.LayoutControl1
        Me.ddStandardInvoice.TabIndex = 20
        '
        'ddLocation
        '
        Me.ddLocation.Location = New System.Drawing.Point(36, 444)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Location")})
        Me.ddLocation.Properties.NullText = "<All>"
        Me.ddLocation.Size = New System.Drawing.Size(278, 20)
        Me.ddLocation.StyleController = Me.LayoutControl1
        Me.ddLocation.TabIndex = 17
        '
        'chkAllowInvoicePriceEditing
        '
        Me.DxErrorProvider1.SetError(Me.chkAllowInvoicePriceEditing, " ")
        Me.DxErrorProvider1.SetErrorType(Me.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.chkAllowInvoicePriceEditing.Location = New System.Drawing.Point(266, 337)
        Me.chkAllowInvoicePriceEditing.Name = "chkAllowInvoicePriceEditing"
        Me.chkAllowInvoicePriceEditing.Properties.Caption = "Allow Invoice Item price editing"
        Me.chkAllowInvoicePriceEditing.Size = New System.Drawing.Size(287, 19)
        Me.chkAllowInvoicePriceEditing.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem4.Text = "Allow Invoice Price Editing"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.chkAllowInvoicePriceEditing.SuperTip = SuperToolTip3
        Me.chkAllowInvoicePriceEditing.TabIndex = 16
        '
        'chkUseDiffInvNosPerLocation
        '
        Me.DxErrorProvider1.SetError(Me.chkUseDiffInvNosPerLocation, " ")
        Me.DxErrorProvider1.SetErrorType(Me.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.chkUseDiffInvNosPerLocation.Location = New System.Drawing.Point(24, 391)
        Me.chkUseDiffInvNosPerLocation.Name = "chkUseDiffInvNosPerLocation"
        Me.chkUseDiffInvNosPerLocation.Properties.Caption = "Invoice numbering per Location"
        Me.chkUseDiffInvNosPerLocation.Size = New System.Drawing.Size(517, 19)
        Me.chkUseDiffInvNosPerLocation.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Appearance.Image = My.Resources.Resources.info_16
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = My.Resources.Resources.info_16
        ToolTipTitleItem5.Text = "Invoice numbering per location"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.chkUseDiffInvNosPerLocation.SuperTip = SuperToolTip4
        Me.chkUseDiffInvNosPerLocation.TabIndex = 15
        '
        'btnChangePaymentNo
        '
        Me.btnChangePaymentNo.Location = New System.Drawing.Point(318, 426)
        Me.btnChangePaymentNo.Name = "btnChangePaymentNo"
        Me.btnChangePaymentNo.Size = New System.Drawing.Size(211, 22)
        Me.btnChangePaymentNo.StyleController = Me.LayoutControl1
        Me.btnChangePaymentNo.TabIndex = 7
        Me.btnChangePaymentNo.Text = "Set next Payment No."
        Me.btnChangePaymentNo.Visible = False
        '
        'txtPracticeLogo
        '
        Me.txtPracticeLogo.Location = New System.Drawing.Point(118, 127)
        Me.txtPracticeLogo.Name = "txtPracticeLogo"
        Me.txtPracticeLogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPracticeLogo.Size = New System.Drawing.Size(435, 20)
        Me.txtPracticeLogo.StyleController = Me.LayoutControl1
        Me.txtPracticeLogo.TabIndex = 10
        '
        'btnChangeInvoiceNo
        '
        Me.btnChangeInvoiceNo.Location = New System.Drawing.Point(318, 452)
        Me.btnChangeInvoiceNo.Name = "btnChangeInvoiceNo"
        Me.btnChangeInvoiceNo.Size = New System.Drawing.Size(211, 22)
        Me.btnChangeInvoiceNo.StyleController = Me.LayoutControl1
        Me.btnChangeInvoiceNo.TabIndex = 7
        Me.btnChangeInvoiceNo.Text = "Set next Invoice No."
        Me.btnChangeInvoiceNo.Visible = False
        '
        'chkInvoicesUseClientID
        '
        Me.DxErrorProvider1.SetError(Me.chkInvoicesUseClientID, " ")
        Me.DxErrorProvider1.SetErrorType(Me.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.chkInvoicesUseClientID.Location = New System.Drawing.Point(12, 314)
        Me.chkInvoicesUseClientID.Name = "chkInvoicesUseClientID"
        Me.chkInvoicesUseClientID.Properties.Caption = "Show ClientID in 3rd Party Invoices"
        Me.chkInvoicesUseClientID.Size = New System.Drawing.Size(250, 19)
        Me.chkInvoicesUseClientID.StyleController = Me.LayoutControl1
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.invoice_16
        ToolTipTitleItem6.Text = "Show ClientID in 3rd Party Invoices"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "When checked, the Client ID will be shown in the Invoice Item Description." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When unchecked" &
    ", the Client Name will be shown in the Invoice Item Description."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.chkInvoicesUseClientID.SuperTip = SuperToolTip5
        Me.chkInvoicesUseClientID.TabIndex = 16
        '
        'chkWatermark
        '
        Me.chkWatermark.EditValue = True
        Me.chkWatermark.Location = New System.Drawing.Point(12, 290)
        Me.chkWatermark.Name = "chkWatermark"
        Me.chkWatermark.Properties.Caption = "Display Watermark"
        Me.chkWatermark.Size = New System.Drawing.Size(221, 19)
        Me.chkWatermark.StyleController = Me.LayoutControl1
        Me.chkWatermark.TabIndex = 2
        '
        'btnPaymentTemplate
        '
        Me.btnPaymentTemplate.Location = New System.Drawing.Point(118, 151)
        Me.btnPaymentTemplate.Name = "btnPaymentTemplate"
        Me.btnPaymentTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnPaymentTemplate.Size = New System.Drawing.Size(435, 20)
        Me.btnPaymentTemplate.StyleController = Me.LayoutControl1
        Me.btnPaymentTemplate.TabIndex = 10
        '
        'txtWatermark
        '
        Me.txtWatermark.Location = New System.Drawing.Point(343, 290)
        Me.txtWatermark.Name = "txtWatermark"
        Me.txtWatermark.Size = New System.Drawing.Size(210, 20)
        Me.txtWatermark.StyleController = Me.LayoutControl1
        Me.txtWatermark.TabIndex = 3
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.layoutgrpInvoiceNumbering, Me.LayoutControlItem12, Me.LayoutControlGroup2, Me.LayoutControlItem3, Me.chkMultipleClientsPerInvoiceLayoutItem, Me.LayoutControlItem4, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.LayoutControlGroup3, Me.LayoutControlItem18})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(565, 564)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtWatermark
        Me.LayoutControlItem8.CustomizationFormText = "Watermark Text:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(225, 278)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem8.Text = "Watermark Text:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkWatermark
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 278)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtPracticeLogo
        Me.LayoutControlItem5.CustomizationFormText = "Practice Logo:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(545, 24)
        Me.LayoutControlItem5.Text = "Practice Logo:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 13)
        '
        'layoutgrpInvoiceNumbering
        '
        Me.layoutgrpInvoiceNumbering.CustomizationFormText = "Invoice Numbering Options"
        Me.layoutgrpInvoiceNumbering.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem15})
        Me.layoutgrpInvoiceNumbering.Location = New System.Drawing.Point(0, 348)
        Me.layoutgrpInvoiceNumbering.Name = "layoutgrpInvoiceNumbering"
        Me.layoutgrpInvoiceNumbering.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.layoutgrpInvoiceNumbering.OptionsItemText.TextToControlDistance = 5
        Me.layoutgrpInvoiceNumbering.Size = New System.Drawing.Size(545, 168)
        Me.layoutgrpInvoiceNumbering.Text = "Invoice Numbering Options"
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 23)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.layoutGroupSameNumbers
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(521, 102)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutGroupSameNumbers})
        '
        'layoutGroupSameNumbers
        '
        Me.layoutGroupSameNumbers.CustomizationFormText = "Same numbers"
        Me.layoutGroupSameNumbers.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem13, Me.LayoutControlItem7})
        Me.layoutGroupSameNumbers.Location = New System.Drawing.Point(0, 0)
        Me.layoutGroupSameNumbers.Name = "layoutGroupSameNumbers"
        Me.layoutGroupSameNumbers.OptionsItemText.TextToControlDistance = 5
        Me.layoutGroupSameNumbers.Size = New System.Drawing.Size(497, 78)
        Me.layoutGroupSameNumbers.Text = "Same numbers"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnChangePaymentNo
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(282, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(215, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddLocation
        Me.LayoutControlItem10.CustomizationFormText = "Location"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(282, 78)
        Me.LayoutControlItem10.Text = "Location"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnChangeInvoiceNo
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(282, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(215, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnChangeRefundNo
        Me.LayoutControlItem7.Location = New System.Drawing.Point(282, 52)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(215, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkUseDiffInvNosPerLocation
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(521, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnPaymentTemplate
        Me.LayoutControlItem12.CustomizationFormText = "Payment Template:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(545, 24)
        Me.LayoutControlItem12.Text = "Payment Template:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Default Invoice Templates"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(545, 91)
        Me.LayoutControlGroup2.Text = "Default Invoice Templates"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ddStandardInvoice
        Me.LayoutControlItem1.CustomizationFormText = "Standard Invoice Template:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem1.Text = "Client:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ddThirdPartyInvoice
        Me.LayoutControlItem2.CustomizationFormText = "3rd Party Invoice Template:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem2.Text = "3rd Party:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnInvoiceTemplateLocation
        Me.LayoutControlItem3.CustomizationFormText = "Invoice Template Location"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(545, 24)
        Me.LayoutControlItem3.Text = "Invoice Template Location"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(125, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'chkMultipleClientsPerInvoiceLayoutItem
        '
        Me.chkMultipleClientsPerInvoiceLayoutItem.Control = Me.chkMultipleClientsPerThirdPartyInvoice
        Me.chkMultipleClientsPerInvoiceLayoutItem.CustomizationFormText = "chkMultipleClientsPerInvoiceLayoutItem"
        Me.chkMultipleClientsPerInvoiceLayoutItem.Location = New System.Drawing.Point(254, 302)
        Me.chkMultipleClientsPerInvoiceLayoutItem.Name = "chkMultipleClientsPerInvoiceLayoutItem"
        Me.chkMultipleClientsPerInvoiceLayoutItem.Size = New System.Drawing.Size(291, 23)
        Me.chkMultipleClientsPerInvoiceLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.chkMultipleClientsPerInvoiceLayoutItem.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkInvoicePrintedConfirmation
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 325)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(254, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkInvoicesUseClientID
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 302)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(254, 23)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkAllowInvoicePriceEditing
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(254, 325)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(291, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 516)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(545, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(545, 91)
        Me.LayoutControlGroup3.Text = "Invoice Statement"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ddStatementLocationAddress
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem6.Text = "Location Address:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnStatementTemplate
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem14.Text = "Statement Template:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(101, 13)
        '
        'ddApply
        '
        Me.ddApply.AutoHeight = False
        Me.ddApply.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Save", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.Save16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.ddApply.Name = "ddApply"
        Me.ddApply.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "LocationID"
        Me.GridColumn1.FieldName = "LocationID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Location"
        Me.GridColumn2.FieldName = "Location"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Next Invoice No"
        Me.GridColumn3.FieldName = "LocationLastInvoiceNumber"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        '
        'btnApply
        '
        Me.btnApply.Caption = "Apply"
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Visible = True
        Me.btnApply.VisibleIndex = 2
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'btnQuoteTemplate
        '
        Me.btnQuoteTemplate.Location = New System.Drawing.Point(118, 175)
        Me.btnQuoteTemplate.Name = "btnQuoteTemplate"
        Me.btnQuoteTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnQuoteTemplate.Size = New System.Drawing.Size(435, 20)
        Me.btnQuoteTemplate.StyleController = Me.LayoutControl1
        Me.btnQuoteTemplate.TabIndex = 30
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnQuoteTemplate
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(545, 24)
        Me.LayoutControlItem18.Text = "Quote Template:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(101, 13)
        '
        'Options_Invoices
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_Invoices"
        Me.Size = New System.Drawing.Size(565, 564)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddStatementLocationAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStatementTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultipleClientsPerThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInvoiceTemplateLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInvoicePrintedConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStandardInvoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowInvoicePriceEditing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseDiffInvNosPerLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPracticeLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInvoicesUseClientID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWatermark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPaymentTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWatermark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutgrpInvoiceNumbering, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutGroupSameNumbers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultipleClientsPerInvoiceLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddApply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnQuoteTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkWatermark As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtWatermark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnChangePaymentNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChangeInvoiceNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPracticeLogo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutgrpInvoiceNumbering As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents layoutGroupSameNumbers As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddApply As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnApply As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPaymentTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkUseDiffInvNosPerLocation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAllowInvoicePriceEditing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddLocation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddThirdPartyInvoice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ddStandardInvoice As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkInvoicePrintedConfirmation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnInvoiceTemplateLocation As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkMultipleClientsPerThirdPartyInvoice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultipleClientsPerInvoiceLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkInvoicesUseClientID As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnChangeRefundNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnStatementTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddStatementLocationAddress As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnQuoteTemplate As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace
