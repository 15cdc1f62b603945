Namespace vellaLix.UI
Partial Class Options_FinExports
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_FinExports))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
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
        Me.btnCreateXeroCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMYOBFileFinYear = New DevExpress.XtraEditors.LabelControl()
        Me.txtMYOBFileName = New DevExpress.XtraEditors.TextEdit()
        Me.txtMYOBPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtMYOBUsername = New DevExpress.XtraEditors.TextEdit()
        Me.btnMYOBSelectFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMYOBUri = New DevExpress.XtraEditors.TextEdit()
        Me.chkCloud = New DevExpress.XtraEditors.CheckEdit()
        Me.txtMYOBDepositAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtXeroAPIKey = New DevExpress.XtraEditors.TextEdit()
        Me.txtXeroDepositAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.chkMultipleClientsPerThirdPartyInvoice = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.ddStatementLocationAddress = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnStatementTemplate = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnChangeRefundNo = New DevExpress.XtraEditors.SimpleButton()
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
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DxErrorProvider2 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxErrorProvider3 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtMYOBFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMYOBSelectFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBUri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCloud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBDepositAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXeroAPIKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXeroDepositAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultipleClientsPerThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.ddStatementLocationAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStatementTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnCreateXeroCertificate)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.lblMYOBFileFinYear)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBFileName)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBPassword)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBUsername)
        Me.LayoutControl1.Controls.Add(Me.btnMYOBSelectFile)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBUri)
        Me.LayoutControl1.Controls.Add(Me.chkCloud)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBDepositAccNo)
        Me.LayoutControl1.Controls.Add(Me.txtXeroAPIKey)
        Me.LayoutControl1.Controls.Add(Me.txtXeroDepositAccNo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(630, 694)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCreateXeroCertificate
        '
        Me.btnCreateXeroCertificate.Location = New System.Drawing.Point(156, 320)
        Me.btnCreateXeroCertificate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCreateXeroCertificate.Name = "btnCreateXeroCertificate"
        Me.btnCreateXeroCertificate.Size = New System.Drawing.Size(443, 27)
        Me.btnCreateXeroCertificate.StyleController = Me.LayoutControl1
        Me.btnCreateXeroCertificate.TabIndex = 103
        Me.btnCreateXeroCertificate.Text = "Click to create and save Xero certificate file"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(31, 353)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.ShowToolTips = False
        Me.LabelControl2.Size = New System.Drawing.Size(568, 144)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 102
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        '
        'lblMYOBFileFinYear
        '
        Me.lblMYOBFileFinYear.Location = New System.Drawing.Point(31, 110)
        Me.lblMYOBFileFinYear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMYOBFileFinYear.Name = "lblMYOBFileFinYear"
        Me.lblMYOBFileFinYear.Size = New System.Drawing.Size(78, 16)
        Me.lblMYOBFileFinYear.StyleController = Me.LayoutControl1
        Me.lblMYOBFileFinYear.TabIndex = 8
        Me.lblMYOBFileFinYear.Text = "LabelControl1"
        '
        'txtMYOBFileName
        '
        Me.txtMYOBFileName.Location = New System.Drawing.Point(156, 82)
        Me.txtMYOBFileName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMYOBFileName.Name = "txtMYOBFileName"
        Me.txtMYOBFileName.Properties.ReadOnly = True
        Me.txtMYOBFileName.Size = New System.Drawing.Size(443, 22)
        Me.txtMYOBFileName.StyleController = Me.LayoutControl1
        Me.txtMYOBFileName.TabIndex = 7
        '
        'txtMYOBPassword
        '
        Me.txtMYOBPassword.Location = New System.Drawing.Point(156, 188)
        Me.txtMYOBPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMYOBPassword.Name = "txtMYOBPassword"
        Me.txtMYOBPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMYOBPassword.Size = New System.Drawing.Size(443, 22)
        Me.txtMYOBPassword.StyleController = Me.LayoutControl1
        Me.txtMYOBPassword.TabIndex = 6
        '
        'txtMYOBUsername
        '
        Me.txtMYOBUsername.Location = New System.Drawing.Point(156, 160)
        Me.txtMYOBUsername.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMYOBUsername.Name = "txtMYOBUsername"
        Me.txtMYOBUsername.Size = New System.Drawing.Size(443, 22)
        Me.txtMYOBUsername.StyleController = Me.LayoutControl1
        Me.txtMYOBUsername.TabIndex = 5
        '
        'btnMYOBSelectFile
        '
        Me.btnMYOBSelectFile.Location = New System.Drawing.Point(156, 54)
        Me.btnMYOBSelectFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMYOBSelectFile.Name = "btnMYOBSelectFile"
        Me.btnMYOBSelectFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnMYOBSelectFile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btnMYOBSelectFile.Size = New System.Drawing.Size(443, 22)
        Me.btnMYOBSelectFile.StyleController = Me.LayoutControl1
        Me.btnMYOBSelectFile.TabIndex = 4
        '
        'txtMYOBUri
        '
        Me.txtMYOBUri.Location = New System.Drawing.Point(156, 132)
        Me.txtMYOBUri.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMYOBUri.Name = "txtMYOBUri"
        Me.txtMYOBUri.Size = New System.Drawing.Size(443, 22)
        Me.txtMYOBUri.StyleController = Me.LayoutControl1
        Me.txtMYOBUri.TabIndex = 9
        '
        'chkCloud
        '
        Me.chkCloud.Location = New System.Drawing.Point(319, 216)
        Me.chkCloud.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCloud.Name = "chkCloud"
        Me.chkCloud.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCloud.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkCloud.Properties.Caption = "Use Cloud MYOB File"
        Me.chkCloud.Size = New System.Drawing.Size(280, 20)
        Me.chkCloud.StyleController = Me.LayoutControl1
        Me.chkCloud.TabIndex = 12
        '
        'txtMYOBDepositAccNo
        '
        Me.DxErrorProvider1.SetError(Me.txtMYOBDepositAccNo, " ")
        Me.ErrorProvider.SetError(Me.txtMYOBDepositAccNo, " ")
        Me.DxErrorProvider3.SetError(Me.txtMYOBDepositAccNo, " ")
        Me.DxErrorProvider2.SetError(Me.txtMYOBDepositAccNo, " ")
        Me.DxErrorProvider2.SetErrorType(Me.txtMYOBDepositAccNo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.txtMYOBDepositAccNo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.ErrorProvider.SetErrorType(Me.txtMYOBDepositAccNo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.txtMYOBDepositAccNo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.txtMYOBDepositAccNo.Location = New System.Drawing.Point(156, 239)
        Me.txtMYOBDepositAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMYOBDepositAccNo.Name = "txtMYOBDepositAccNo"
        Me.txtMYOBDepositAccNo.Properties.MaxLength = 6
        Me.txtMYOBDepositAccNo.Size = New System.Drawing.Size(443, 22)
        Me.txtMYOBDepositAccNo.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Text = "MYOB Deposit Account Number"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "This is your MYOB Account Number that you Deposit Payments in.  It is used to mat" & _
    "ch incoming Payments Received with the correct Account in MYOB"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.txtMYOBDepositAccNo.SuperTip = SuperToolTip4
        Me.txtMYOBDepositAccNo.TabIndex = 25
        '
        'txtXeroAPIKey
        '
        Me.txtXeroAPIKey.Location = New System.Drawing.Point(156, 503)
        Me.txtXeroAPIKey.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtXeroAPIKey.Name = "txtXeroAPIKey"
        Me.txtXeroAPIKey.Size = New System.Drawing.Size(443, 22)
        Me.txtXeroAPIKey.StyleController = Me.LayoutControl1
        Me.txtXeroAPIKey.TabIndex = 5
        '
        'txtXeroDepositAccNo
        '
        Me.txtXeroDepositAccNo.Location = New System.Drawing.Point(156, 531)
        Me.txtXeroDepositAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtXeroDepositAccNo.Name = "txtXeroDepositAccNo"
        Me.txtXeroDepositAccNo.Properties.MaxLength = 10
        Me.txtXeroDepositAccNo.Size = New System.Drawing.Size(443, 22)
        Me.txtXeroDepositAccNo.StyleController = Me.LayoutControl1
        Me.txtXeroDepositAccNo.TabIndex = 5
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlGroup7, Me.LayoutControlGroup8})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(630, 694)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 558)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(604, 110)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "MYOB"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.LayoutControlItem27})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(604, 266)
        Me.LayoutControlGroup7.Text = "MYOB"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnMYOBSelectFile
        Me.LayoutControlItem1.CustomizationFormText = "MYOB File ID"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem1.Text = "MYOB File ID"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMYOBFileFinYear
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(574, 22)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtMYOBUri
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem6.Text = "MYOB Uri"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMYOBFileName
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem4.Text = "File Name"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtMYOBUsername
        Me.LayoutControlItem2.CustomizationFormText = "MYOB Username"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem2.Text = "MYOB Username"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtMYOBPassword
        Me.LayoutControlItem3.CustomizationFormText = "MYOB Password"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 134)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem3.Text = "MYOB Password"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkCloud
        Me.LayoutControlItem7.Location = New System.Drawing.Point(288, 162)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(223, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(286, 23)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 162)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(288, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtMYOBDepositAccNo
        Me.LayoutControlItem27.CustomizationFormText = "MYOB Deposit Acc No"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem27.Text = "MYOB Deposit Acc No"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Xero"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem39})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(604, 292)
        Me.LayoutControlGroup8.Text = "Xero"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtXeroAPIKey
        Me.LayoutControlItem21.CustomizationFormText = "Xero API Key"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 183)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem21.Text = "Xero Consumer Key"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtXeroDepositAccNo
        Me.LayoutControlItem35.CustomizationFormText = "Xero Deposit Acc No"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(574, 28)
        Me.LayoutControlItem35.Text = "Xero Deposit Acc No"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.LabelControl2
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(574, 150)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.btnCreateXeroCertificate
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(574, 33)
        Me.LayoutControlItem39.Text = " "
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(122, 16)
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'chkMultipleClientsPerThirdPartyInvoice
        '
        Me.DxErrorProvider2.SetError(Me.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice")
        Me.DxErrorProvider3.SetError(Me.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice")
        Me.ErrorProvider.SetError(Me.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice")
        Me.DxErrorProvider1.SetError(Me.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice")
        Me.ErrorProvider.SetErrorType(Me.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.DxErrorProvider2.SetErrorType(Me.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.chkMultipleClientsPerThirdPartyInvoice.Location = New System.Drawing.Point(267, 345)
        Me.chkMultipleClientsPerThirdPartyInvoice.Name = "chkMultipleClientsPerThirdPartyInvoice"
        Me.chkMultipleClientsPerThirdPartyInvoice.Properties.Caption = "Multiple Clients per Invoice"
        Me.chkMultipleClientsPerThirdPartyInvoice.Size = New System.Drawing.Size(262, 20)
        Me.chkMultipleClientsPerThirdPartyInvoice.StyleController = Me.LayoutControl2
        ToolTipTitleItem6.Text = "Multiple Clients per Invoice"
        ToolTipItem6.LeftIndent = 6
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.chkMultipleClientsPerThirdPartyInvoice.SuperTip = SuperToolTip5
        Me.chkMultipleClientsPerThirdPartyInvoice.TabIndex = 24
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.ddStatementLocationAddress)
        Me.LayoutControl2.Controls.Add(Me.btnStatementTemplate)
        Me.LayoutControl2.Controls.Add(Me.btnChangeRefundNo)
        Me.LayoutControl2.Controls.Add(Me.chkMultipleClientsPerThirdPartyInvoice)
        Me.LayoutControl2.Controls.Add(Me.btnInvoiceTemplateLocation)
        Me.LayoutControl2.Controls.Add(Me.chkInvoicePrintedConfirmation)
        Me.LayoutControl2.Controls.Add(Me.ddThirdPartyInvoice)
        Me.LayoutControl2.Controls.Add(Me.ddStandardInvoice)
        Me.LayoutControl2.Controls.Add(Me.ddLocation)
        Me.LayoutControl2.Controls.Add(Me.chkAllowInvoicePriceEditing)
        Me.LayoutControl2.Controls.Add(Me.chkUseDiffInvNosPerLocation)
        Me.LayoutControl2.Controls.Add(Me.btnChangePaymentNo)
        Me.LayoutControl2.Controls.Add(Me.txtPracticeLogo)
        Me.LayoutControl2.Controls.Add(Me.btnChangeInvoiceNo)
        Me.LayoutControl2.Controls.Add(Me.chkInvoicesUseClientID)
        Me.LayoutControl2.Controls.Add(Me.chkWatermark)
        Me.LayoutControl2.Controls.Add(Me.btnPaymentTemplate)
        Me.LayoutControl2.Controls.Add(Me.txtWatermark)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1257, 201, 250, 350))
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(565, 564)
        Me.LayoutControl2.TabIndex = 16
        Me.LayoutControl2.Text = "LayoutControl1"
        '
        'ddStatementLocationAddress
        '
        Me.ddStatementLocationAddress.Location = New System.Drawing.Point(157, 274)
        Me.ddStatementLocationAddress.Name = "ddStatementLocationAddress"
        Me.ddStatementLocationAddress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddStatementLocationAddress.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddStatementLocationAddress.Properties.NullText = "No location selected"
        Me.ddStatementLocationAddress.Size = New System.Drawing.Size(357, 22)
        Me.ddStatementLocationAddress.StyleController = Me.LayoutControl2
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Text = "Location Address"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "The address of the selected Location will be used when creating the Invoice State" & _
    "ment. (This is usually your main location or office)"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "If no Location is selected, the first location in the Practice Information sectio" & _
    "n is used."
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem5)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem7)
        Me.ddStatementLocationAddress.SuperTip = SuperToolTip1
        Me.ddStatementLocationAddress.TabIndex = 29
        '
        'btnStatementTemplate
        '
        Me.btnStatementTemplate.Location = New System.Drawing.Point(157, 246)
        Me.btnStatementTemplate.Name = "btnStatementTemplate"
        Me.btnStatementTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnStatementTemplate.Size = New System.Drawing.Size(357, 22)
        Me.btnStatementTemplate.StyleController = Me.LayoutControl2
        Me.btnStatementTemplate.TabIndex = 28
        '
        'btnChangeRefundNo
        '
        Me.btnChangeRefundNo.Location = New System.Drawing.Point(306, 542)
        Me.btnChangeRefundNo.Name = "btnChangeRefundNo"
        Me.btnChangeRefundNo.Size = New System.Drawing.Size(193, 27)
        Me.btnChangeRefundNo.StyleController = Me.LayoutControl2
        Me.btnChangeRefundNo.TabIndex = 27
        Me.btnChangeRefundNo.Text = "Set Next Refund No."
        '
        'btnInvoiceTemplateLocation
        '
        Me.btnInvoiceTemplateLocation.Location = New System.Drawing.Point(169, 15)
        Me.btnInvoiceTemplateLocation.Name = "btnInvoiceTemplateLocation"
        Me.btnInvoiceTemplateLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnInvoiceTemplateLocation.Size = New System.Drawing.Size(360, 22)
        Me.btnInvoiceTemplateLocation.StyleController = Me.LayoutControl2
        Me.btnInvoiceTemplateLocation.TabIndex = 17
        '
        'chkInvoicePrintedConfirmation
        '
        Me.DxErrorProvider2.SetError(Me.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" & _
        "ectly - used to track which Invoices have been printed")
        Me.DxErrorProvider3.SetError(Me.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" & _
        "ectly - used to track which Invoices have been printed")
        Me.ErrorProvider.SetError(Me.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" & _
        "ectly - used to track which Invoices have been printed")
        Me.DxErrorProvider1.SetError(Me.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" & _
        "ectly - used to track which Invoices have been printed")
        Me.ErrorProvider.SetErrorType(Me.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.DxErrorProvider2.SetErrorType(Me.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.chkInvoicePrintedConfirmation.Location = New System.Drawing.Point(15, 371)
        Me.chkInvoicePrintedConfirmation.Name = "chkInvoicePrintedConfirmation"
        Me.chkInvoicePrintedConfirmation.Properties.Caption = """Invoice Printed"" prompt"
        Me.chkInvoicePrintedConfirmation.Size = New System.Drawing.Size(246, 20)
        Me.chkInvoicePrintedConfirmation.StyleController = Me.LayoutControl2
        Me.chkInvoicePrintedConfirmation.TabIndex = 22
        '
        'ddThirdPartyInvoice
        '
        Me.ddThirdPartyInvoice.Location = New System.Drawing.Point(157, 109)
        Me.ddThirdPartyInvoice.Name = "ddThirdPartyInvoice"
        Me.ddThirdPartyInvoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddThirdPartyInvoice.Size = New System.Drawing.Size(357, 22)
        Me.ddThirdPartyInvoice.StyleController = Me.LayoutControl2
        Me.ddThirdPartyInvoice.TabIndex = 21
        '
        'ddStandardInvoice
        '
        Me.ddStandardInvoice.Location = New System.Drawing.Point(157, 81)
        Me.ddStandardInvoice.Name = "ddStandardInvoice"
        Me.ddStandardInvoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddStandardInvoice.Size = New System.Drawing.Size(357, 22)
        Me.ddStandardInvoice.StyleController = Me.LayoutControl2
        Me.ddStandardInvoice.TabIndex = 20
        '
        'ddLocation
        '
        Me.ddLocation.Location = New System.Drawing.Point(45, 497)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Location")})
        Me.ddLocation.Properties.NullText = "<All>"
        Me.ddLocation.Size = New System.Drawing.Size(255, 22)
        Me.ddLocation.StyleController = Me.LayoutControl2
        Me.ddLocation.TabIndex = 17
        '
        'chkAllowInvoicePriceEditing
        '
        Me.DxErrorProvider2.SetError(Me.chkAllowInvoicePriceEditing, " ")
        Me.DxErrorProvider3.SetError(Me.chkAllowInvoicePriceEditing, " ")
        Me.ErrorProvider.SetError(Me.chkAllowInvoicePriceEditing, " ")
        Me.DxErrorProvider1.SetError(Me.chkAllowInvoicePriceEditing, " ")
        Me.ErrorProvider.SetErrorType(Me.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.DxErrorProvider2.SetErrorType(Me.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.chkAllowInvoicePriceEditing.Location = New System.Drawing.Point(267, 371)
        Me.chkAllowInvoicePriceEditing.Name = "chkAllowInvoicePriceEditing"
        Me.chkAllowInvoicePriceEditing.Properties.Caption = "Allow Invoice Item price editing"
        Me.chkAllowInvoicePriceEditing.Size = New System.Drawing.Size(262, 20)
        Me.chkAllowInvoicePriceEditing.StyleController = Me.LayoutControl2
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Text = "Allow Invoice Price Editing"
        ToolTipItem1.LeftIndent = 6
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.chkAllowInvoicePriceEditing.SuperTip = SuperToolTip2
        Me.chkAllowInvoicePriceEditing.TabIndex = 16
        '
        'chkUseDiffInvNosPerLocation
        '
        Me.DxErrorProvider2.SetError(Me.chkUseDiffInvNosPerLocation, " ")
        Me.DxErrorProvider3.SetError(Me.chkUseDiffInvNosPerLocation, " ")
        Me.ErrorProvider.SetError(Me.chkUseDiffInvNosPerLocation, " ")
        Me.DxErrorProvider1.SetError(Me.chkUseDiffInvNosPerLocation, " ")
        Me.ErrorProvider.SetErrorType(Me.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.DxErrorProvider2.SetErrorType(Me.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.chkUseDiffInvNosPerLocation.Location = New System.Drawing.Point(30, 435)
        Me.chkUseDiffInvNosPerLocation.Name = "chkUseDiffInvNosPerLocation"
        Me.chkUseDiffInvNosPerLocation.Properties.Caption = "Invoice numbering per Location"
        Me.chkUseDiffInvNosPerLocation.Size = New System.Drawing.Size(484, 20)
        Me.chkUseDiffInvNosPerLocation.StyleController = Me.LayoutControl2
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Text = "Invoice numbering per location"
        ToolTipItem2.LeftIndent = 6
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.chkUseDiffInvNosPerLocation.SuperTip = SuperToolTip3
        Me.chkUseDiffInvNosPerLocation.TabIndex = 15
        '
        'btnChangePaymentNo
        '
        Me.btnChangePaymentNo.Location = New System.Drawing.Point(306, 476)
        Me.btnChangePaymentNo.Name = "btnChangePaymentNo"
        Me.btnChangePaymentNo.Size = New System.Drawing.Size(193, 27)
        Me.btnChangePaymentNo.StyleController = Me.LayoutControl2
        Me.btnChangePaymentNo.TabIndex = 7
        Me.btnChangePaymentNo.Text = "Set next Payment No."
        '
        'txtPracticeLogo
        '
        Me.txtPracticeLogo.Location = New System.Drawing.Point(142, 152)
        Me.txtPracticeLogo.Name = "txtPracticeLogo"
        Me.txtPracticeLogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPracticeLogo.Size = New System.Drawing.Size(387, 22)
        Me.txtPracticeLogo.StyleController = Me.LayoutControl2
        Me.txtPracticeLogo.TabIndex = 10
        '
        'btnChangeInvoiceNo
        '
        Me.btnChangeInvoiceNo.Location = New System.Drawing.Point(306, 509)
        Me.btnChangeInvoiceNo.Name = "btnChangeInvoiceNo"
        Me.btnChangeInvoiceNo.Size = New System.Drawing.Size(193, 27)
        Me.btnChangeInvoiceNo.StyleController = Me.LayoutControl2
        Me.btnChangeInvoiceNo.TabIndex = 7
        Me.btnChangeInvoiceNo.Text = "Set next Invoice No."
        '
        'chkInvoicesUseClientID
        '
        Me.DxErrorProvider2.SetError(Me.chkInvoicesUseClientID, " ")
        Me.DxErrorProvider3.SetError(Me.chkInvoicesUseClientID, " ")
        Me.ErrorProvider.SetError(Me.chkInvoicesUseClientID, " ")
        Me.DxErrorProvider1.SetError(Me.chkInvoicesUseClientID, " ")
        Me.ErrorProvider.SetErrorType(Me.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider3.SetErrorType(Me.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.DxErrorProvider1.SetErrorType(Me.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information)
        Me.DxErrorProvider2.SetErrorType(Me.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.[Default])
        Me.chkInvoicesUseClientID.Location = New System.Drawing.Point(15, 345)
        Me.chkInvoicesUseClientID.Name = "chkInvoicesUseClientID"
        Me.chkInvoicesUseClientID.Properties.Caption = "Show ClientID in 3rd Party Invoices"
        Me.chkInvoicesUseClientID.Size = New System.Drawing.Size(246, 20)
        Me.chkInvoicesUseClientID.StyleController = Me.LayoutControl2
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Text = "Show ClientID in 3rd Party Invoices"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "When checked, the Client ID will be shown in the Invoice Item Description." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When unchecked, th" & _
    "e Client Name will be shown in the Invoice Item Description."
        SuperToolTip6.Items.Add(ToolTipTitleItem3)
        SuperToolTip6.Items.Add(ToolTipItem3)
        Me.chkInvoicesUseClientID.SuperTip = SuperToolTip6
        Me.chkInvoicesUseClientID.TabIndex = 16
        '
        'chkWatermark
        '
        Me.chkWatermark.EditValue = True
        Me.chkWatermark.Location = New System.Drawing.Point(15, 317)
        Me.chkWatermark.Name = "chkWatermark"
        Me.chkWatermark.Properties.Caption = "Display Watermark"
        Me.chkWatermark.Size = New System.Drawing.Size(209, 20)
        Me.chkWatermark.StyleController = Me.LayoutControl2
        Me.chkWatermark.TabIndex = 2
        '
        'btnPaymentTemplate
        '
        Me.btnPaymentTemplate.Location = New System.Drawing.Point(142, 180)
        Me.btnPaymentTemplate.Name = "btnPaymentTemplate"
        Me.btnPaymentTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnPaymentTemplate.Size = New System.Drawing.Size(387, 22)
        Me.btnPaymentTemplate.StyleController = Me.LayoutControl2
        Me.btnPaymentTemplate.TabIndex = 10
        '
        'txtWatermark
        '
        Me.txtWatermark.Location = New System.Drawing.Point(357, 317)
        Me.txtWatermark.Name = "txtWatermark"
        Me.txtWatermark.Size = New System.Drawing.Size(172, 22)
        Me.txtWatermark.StyleController = Me.LayoutControl2
        Me.txtWatermark.TabIndex = 3
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlGroup3, Me.LayoutControlItem16, Me.LayoutControlGroup5, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.EmptySpaceItem3, Me.LayoutControlGroup6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(544, 624)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtWatermark
        Me.LayoutControlItem8.CustomizationFormText = "Watermark Text:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(215, 302)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(305, 28)
        Me.LayoutControlItem8.Text = "Watermark Text:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkWatermark
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 302)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(215, 28)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtPracticeLogo
        Me.LayoutControlItem10.CustomizationFormText = "Practice Logo:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem10.Name = "LayoutControlItem5"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(520, 28)
        Me.LayoutControlItem10.Text = "Practice Logo:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Invoice Numbering Options"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem15})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 382)
        Me.LayoutControlGroup3.Name = "layoutgrpInvoiceNumbering"
        Me.LayoutControlGroup3.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(520, 208)
        Me.LayoutControlGroup3.Text = "Invoice Numbering Options"
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 26)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(490, 129)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Same numbers"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "layoutGroupSameNumbers"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(460, 99)
        Me.LayoutControlGroup4.Text = "Same numbers"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnChangePaymentNo
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(199, 33)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.ddLocation
        Me.LayoutControlItem12.CustomizationFormText = "Location"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem10"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(261, 99)
        Me.LayoutControlItem12.Text = "Location"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(47, 16)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnChangeInvoiceNo
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(261, 33)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(199, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnChangeRefundNo
        Me.LayoutControlItem14.Location = New System.Drawing.Point(261, 66)
        Me.LayoutControlItem14.Name = "LayoutControlItem7"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(199, 33)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkUseDiffInvNosPerLocation
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(490, 26)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnPaymentTemplate
        Me.LayoutControlItem16.CustomizationFormText = "Payment Template:"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItem16.Name = "LayoutControlItem12"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(520, 28)
        Me.LayoutControlItem16.Text = "Payment Template:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Default Invoice Templates"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(520, 109)
        Me.LayoutControlGroup5.Text = "Default Invoice Templates"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ddStandardInvoice
        Me.LayoutControlItem17.CustomizationFormText = "Standard Invoice Template:"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem1"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(490, 28)
        Me.LayoutControlItem17.Text = "Client:"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ddThirdPartyInvoice
        Me.LayoutControlItem18.CustomizationFormText = "3rd Party Invoice Template:"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem18.Name = "LayoutControlItem2"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(490, 28)
        Me.LayoutControlItem18.Text = "3rd Party:"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnInvoiceTemplateLocation
        Me.LayoutControlItem19.CustomizationFormText = "Invoice Template Location"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem3"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(520, 28)
        Me.LayoutControlItem19.Text = "Invoice Template Location"
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(149, 16)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkMultipleClientsPerThirdPartyInvoice
        Me.LayoutControlItem20.CustomizationFormText = "chkMultipleClientsPerInvoiceLayoutItem"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(252, 330)
        Me.LayoutControlItem20.Name = "chkMultipleClientsPerInvoiceLayoutItem"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chkInvoicePrintedConfirmation
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 356)
        Me.LayoutControlItem22.Name = "LayoutControlItem4"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(252, 26)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.chkInvoicesUseClientID
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem23.Name = "LayoutControlItem17"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(252, 26)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkAllowInvoicePriceEditing
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(252, 356)
        Me.LayoutControlItem24.Name = "LayoutControlItem16"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(268, 26)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 590)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(520, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 193)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(520, 109)
        Me.LayoutControlGroup6.Text = "Invoice Statement"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.ddStatementLocationAddress
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem25.Name = "LayoutControlItem6"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(490, 28)
        Me.LayoutControlItem25.Text = "Location Address:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnStatementTemplate
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem14"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(490, 28)
        Me.LayoutControlItem26.Text = "Statement Template:"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(122, 16)
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'DxErrorProvider2
        '
        Me.DxErrorProvider2.ContainerControl = Me
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.LabelControl1)
        Me.LayoutControl3.Controls.Add(Me.TextEdit2)
        Me.LayoutControl3.Controls.Add(Me.TextEdit3)
        Me.LayoutControl3.Controls.Add(Me.TextEdit4)
        Me.LayoutControl3.Controls.Add(Me.ButtonEdit1)
        Me.LayoutControl3.Controls.Add(Me.TextEdit5)
        Me.LayoutControl3.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl3.Controls.Add(Me.TextEdit6)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup9
        Me.LayoutControl3.Size = New System.Drawing.Size(540, 564)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 110)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl1.StyleController = Me.LayoutControl3
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "LabelControl1"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(129, 82)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(380, 22)
        Me.TextEdit2.StyleController = Me.LayoutControl3
        Me.TextEdit2.TabIndex = 7
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(129, 188)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextEdit3.Size = New System.Drawing.Size(380, 22)
        Me.TextEdit3.StyleController = Me.LayoutControl3
        Me.TextEdit3.TabIndex = 6
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(129, 160)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Size = New System.Drawing.Size(380, 22)
        Me.TextEdit4.StyleController = Me.LayoutControl3
        Me.TextEdit4.TabIndex = 5
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(129, 54)
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ButtonEdit1.Size = New System.Drawing.Size(380, 22)
        Me.ButtonEdit1.StyleController = Me.LayoutControl3
        Me.ButtonEdit1.TabIndex = 4
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(129, 132)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Size = New System.Drawing.Size(380, 22)
        Me.TextEdit5.StyleController = Me.LayoutControl3
        Me.TextEdit5.TabIndex = 9
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(135, 216)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.CheckEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CheckEdit1.Properties.Caption = "Use Cloud MYOB File"
        Me.CheckEdit1.Size = New System.Drawing.Size(374, 20)
        Me.CheckEdit1.StyleController = Me.LayoutControl3
        Me.CheckEdit1.TabIndex = 12
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(129, 292)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(380, 22)
        Me.TextEdit6.StyleController = Me.LayoutControl3
        Me.TextEdit6.TabIndex = 5
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Root"
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlGroup10, Me.LayoutControlGroup11})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "Root"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(540, 564)
        Me.LayoutControlGroup9.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 319)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(514, 219)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CustomizationFormText = "MYOB"
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.EmptySpaceItem6})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(514, 238)
        Me.LayoutControlGroup10.Text = "MYOB"
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.ButtonEdit1
        Me.LayoutControlItem28.CustomizationFormText = "MYOB File ID"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem1"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem28.Text = "MYOB File ID"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(95, 16)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.LabelControl1
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem29.Name = "LayoutControlItem5"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(484, 22)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.TextEdit5
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem30.Name = "LayoutControlItem6"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem30.Text = "MYOB Uri"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(95, 16)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.TextEdit2
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem31.Name = "LayoutControlItem4"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem31.Text = "File Name"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(95, 16)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.TextEdit4
        Me.LayoutControlItem32.CustomizationFormText = "MYOB Username"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem32.Name = "LayoutControlItem2"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem32.Text = "MYOB Username"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(95, 16)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.TextEdit3
        Me.LayoutControlItem33.CustomizationFormText = "MYOB Password"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 134)
        Me.LayoutControlItem33.Name = "LayoutControlItem3"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem33.Text = "MYOB Password"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(95, 16)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.CheckEdit1
        Me.LayoutControlItem34.Location = New System.Drawing.Point(104, 162)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(223, 23)
        Me.LayoutControlItem34.Name = "LayoutControlItem7"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(380, 23)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 162)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(104, 23)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CustomizationFormText = "Xero"
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 238)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(514, 81)
        Me.LayoutControlGroup11.Text = "Xero"
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.TextEdit6
        Me.LayoutControlItem36.CustomizationFormText = "Xero API Key"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem21"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(484, 28)
        Me.LayoutControlItem36.Text = "Xero API Key"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(95, 16)
        '
        'DxErrorProvider3
        '
        Me.DxErrorProvider3.ContainerControl = Me
        '
        'Options_FinExports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Options_FinExports"
        Me.Size = New System.Drawing.Size(630, 694)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMYOBFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMYOBSelectFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBUri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCloud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBDepositAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXeroAPIKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXeroDepositAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultipleClientsPerThirdPartyInvoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.ddStatementLocationAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStatementTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
