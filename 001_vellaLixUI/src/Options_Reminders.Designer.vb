Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_Reminders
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_Reminders))
		Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
		Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
		Me.tbcReminders = New DevExpress.XtraTab.XtraTabControl()
		Me.tbpSMSReminders = New DevExpress.XtraTab.XtraTabPage()
		Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
		Me.grpMessageMedia = New DevExpress.XtraEditors.GroupControl()
		Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
		Me.btnSMSCredit = New DevExpress.XtraEditors.SimpleButton()
		Me.checkEditMessageMediaAppointmentBookCreditWarning = New DevExpress.XtraEditors.CheckEdit()
		Me.checkEditMessageMediaCreditWarning = New DevExpress.XtraEditors.CheckEdit()
		Me.checkEditMessageMediaCheckReplies = New DevExpress.XtraEditors.CheckEdit()
		Me.textEditMessageMediaCreditWarningCredits = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
		Me.textEditMessageMediaUsername = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
		Me.btnSMSReminder = New DevExpress.XtraEditors.SimpleButton()
		Me.grpSMSCentral = New DevExpress.XtraEditors.GroupControl()
		Me.chkDisableAllReplies = New DevExpress.XtraEditors.CheckEdit()
		Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
		Me.lnkSMSCentralReplyOptions = New DevExpress.XtraEditors.HyperLinkEdit()
		Me.lnkSMSCentralRegistration = New DevExpress.XtraEditors.HyperLinkEdit()
		Me.SMSCentralPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
		Me.SMSCentralUsernameTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
		Me.SMSWarningBalance = New DevExpress.XtraEditors.TextEdit()
		Me.btnCheckSMSBalance = New DevExpress.XtraEditors.SimpleButton()
		Me.grpSMSGlobal = New DevExpress.XtraEditors.GroupControl()
		Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
		Me.lnkReplyInformation = New DevExpress.XtraEditors.HyperLinkEdit()
		Me.rgrpSMSGlobalReplies = New DevExpress.XtraEditors.RadioGroup()
		Me.SMSGlobalPasswordUnencryptedTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.Label10 = New DevExpress.XtraEditors.LabelControl()
		Me.SMSGlobalUsernameUnEncryptedTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.Label17 = New DevExpress.XtraEditors.LabelControl()
		Me.btnSMSTest = New DevExpress.XtraEditors.SimpleButton()
		Me.rgrpSMSProvider = New DevExpress.XtraEditors.RadioGroup()
		Me.SMSHeaderInfo = New DevExpress.XtraEditors.PictureEdit()
		Me.txtCountryCode = New DevExpress.XtraEditors.TextEdit()
		Me.SMSHeaderTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.lcgSMSCentral = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.lcgMessageMedia = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.lciSMS = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.lcgSMSGlobal = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.lciSMSWarningBalance = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.tbpEmailReminders = New DevExpress.XtraTab.XtraTabPage()
		Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
		Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
		Me.btnEmailReminder = New DevExpress.XtraEditors.SimpleButton()
		Me.txtSMTPTimeout = New DevExpress.XtraEditors.SpinEdit()
		Me.btnEmailTest = New DevExpress.XtraEditors.SimpleButton()
		Me.Label9 = New DevExpress.XtraEditors.LabelControl()
		Me.txtSMTPPort = New DevExpress.XtraEditors.SpinEdit()
		Me.chkUseSSL = New DevExpress.XtraEditors.CheckEdit()
		Me.Label1 = New DevExpress.XtraEditors.LabelControl()
		Me.SendFromEmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.txtSMTPUsername = New DevExpress.XtraEditors.TextEdit()
		Me.txtSMTPServer = New DevExpress.XtraEditors.TextEdit()
		Me.Label5 = New DevExpress.XtraEditors.LabelControl()
		Me.txtSMTPPassword = New DevExpress.XtraEditors.TextEdit()
		Me.Label4 = New DevExpress.XtraEditors.LabelControl()
		Me.Label3 = New DevExpress.XtraEditors.LabelControl()
		Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.Root1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.LayoutControl1.SuspendLayout()
		CType(Me.tbcReminders, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tbcReminders.SuspendLayout()
		Me.tbpSMSReminders.SuspendLayout()
		CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.LayoutControl4.SuspendLayout()
		CType(Me.grpMessageMedia, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpMessageMedia.SuspendLayout()
		CType(Me.checkEditMessageMediaAppointmentBookCreditWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.checkEditMessageMediaCreditWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.checkEditMessageMediaCheckReplies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.textEditMessageMediaCreditWarningCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.textEditMessageMediaUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpSMSCentral, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpSMSCentral.SuspendLayout()
		CType(Me.chkDisableAllReplies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lnkSMSCentralReplyOptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lnkSMSCentralRegistration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSCentralPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSCentralUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSWarningBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grpSMSGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpSMSGlobal.SuspendLayout()
		CType(Me.lnkReplyInformation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rgrpSMSGlobalReplies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSGlobalPasswordUnencryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSGlobalUsernameUnEncryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rgrpSMSProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSHeaderInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCountryCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SMSHeaderTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lcgSMSCentral, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lcgMessageMedia, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lciSMS, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lcgSMSGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lciSMSWarningBalance, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tbpEmailReminders.SuspendLayout()
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupControl1.SuspendLayout()
		CType(Me.txtSMTPTimeout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSMTPPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkUseSSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SendFromEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSMTPUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSMTPServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSMTPPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Root1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'LayoutControl1
		'
		Me.LayoutControl1.Controls.Add(Me.tbcReminders)
		Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControl1.Name = "LayoutControl1"
		Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1388, 445, 450, 400)
		Me.LayoutControl1.Root = Me.LayoutControlGroup1
		Me.LayoutControl1.Size = New System.Drawing.Size(660, 700)
		Me.LayoutControl1.TabIndex = 0
		Me.LayoutControl1.Text = "LayoutControl1"
		'
		'tbcReminders
		'
		Me.tbcReminders.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
		Me.tbcReminders.Location = New System.Drawing.Point(22, 22)
		Me.tbcReminders.Name = "tbcReminders"
		Me.tbcReminders.SelectedTabPage = Me.tbpSMSReminders
		Me.tbcReminders.Size = New System.Drawing.Size(616, 656)
		Me.tbcReminders.TabIndex = 8
		Me.tbcReminders.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbpSMSReminders, Me.tbpEmailReminders})
		'
		'tbpSMSReminders
		'
		Me.tbpSMSReminders.Controls.Add(Me.LayoutControl4)
		Me.tbpSMSReminders.Name = "tbpSMSReminders"
		Me.tbpSMSReminders.Size = New System.Drawing.Size(610, 628)
		Me.tbpSMSReminders.Text = "SMS Reminders"
		'
		'LayoutControl4
		'
		Me.LayoutControl4.Controls.Add(Me.grpMessageMedia)
		Me.LayoutControl4.Controls.Add(Me.btnSMSReminder)
		Me.LayoutControl4.Controls.Add(Me.grpSMSCentral)
		Me.LayoutControl4.Controls.Add(Me.SMSWarningBalance)
		Me.LayoutControl4.Controls.Add(Me.btnCheckSMSBalance)
		Me.LayoutControl4.Controls.Add(Me.grpSMSGlobal)
		Me.LayoutControl4.Controls.Add(Me.btnSMSTest)
		Me.LayoutControl4.Controls.Add(Me.rgrpSMSProvider)
		Me.LayoutControl4.Controls.Add(Me.SMSHeaderInfo)
		Me.LayoutControl4.Controls.Add(Me.txtCountryCode)
		Me.LayoutControl4.Controls.Add(Me.SMSHeaderTextEdit)
		Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LayoutControl4.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgSMSCentral, Me.lcgMessageMedia})
		Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControl4.Name = "LayoutControl4"
		Me.LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1005, 199, 450, 536)
		Me.LayoutControl4.Root = Me.LayoutControlGroup3
		Me.LayoutControl4.Size = New System.Drawing.Size(610, 628)
		Me.LayoutControl4.TabIndex = 13
		Me.LayoutControl4.Text = "LayoutControl4"
		'
		'grpMessageMedia
		'
		Me.grpMessageMedia.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.grpMessageMedia.AppearanceCaption.Options.UseFont = True
		Me.grpMessageMedia.Controls.Add(Me.LabelControl4)
		Me.grpMessageMedia.Controls.Add(Me.btnSMSCredit)
		Me.grpMessageMedia.Controls.Add(Me.checkEditMessageMediaAppointmentBookCreditWarning)
		Me.grpMessageMedia.Controls.Add(Me.checkEditMessageMediaCreditWarning)
		Me.grpMessageMedia.Controls.Add(Me.checkEditMessageMediaCheckReplies)
		Me.grpMessageMedia.Controls.Add(Me.textEditMessageMediaCreditWarningCredits)
		Me.grpMessageMedia.Controls.Add(Me.LabelControl2)
		Me.grpMessageMedia.Controls.Add(Me.textEditMessageMediaUsername)
		Me.grpMessageMedia.Controls.Add(Me.LabelControl3)
		Me.grpMessageMedia.Location = New System.Drawing.Point(24, 278)
		Me.grpMessageMedia.Name = "grpMessageMedia"
		Me.grpMessageMedia.Size = New System.Drawing.Size(562, 326)
		Me.grpMessageMedia.TabIndex = 13
		Me.grpMessageMedia.Text = "Contoso SMS"
		'
		'LabelControl4
		'
		Me.LabelControl4.Appearance.Options.UseTextOptions = True
		Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
		Me.LabelControl4.Location = New System.Drawing.Point(24, 24)
		Me.LabelControl4.Name = "LabelControl4"
		Me.LabelControl4.Size = New System.Drawing.Size(408, 40)
		Me.LabelControl4.TabIndex = 27
		Me.LabelControl4.Text = "Please call the Contoso sales team on 1300 555 010 (Aus) or 0800 555 010 (N" &
	"Z) to setup and top up your account."
		'
		'btnSMSCredit
		'
		Me.btnSMSCredit.Location = New System.Drawing.Point(27, 193)
		Me.btnSMSCredit.Name = "btnSMSCredit"
		Me.btnSMSCredit.Size = New System.Drawing.Size(193, 22)
		Me.btnSMSCredit.StyleController = Me.LayoutControl4
		Me.btnSMSCredit.TabIndex = 26
		Me.btnSMSCredit.Text = "Top up Contoso SMS credit"
		'
		'checkEditMessageMediaAppointmentBookCreditWarning
		'
		Me.checkEditMessageMediaAppointmentBookCreditWarning.Location = New System.Drawing.Point(27, 161)
		Me.checkEditMessageMediaAppointmentBookCreditWarning.Name = "checkEditMessageMediaAppointmentBookCreditWarning"
		Me.checkEditMessageMediaAppointmentBookCreditWarning.Properties.Caption = "Display credit warning balance when opening appointment book"
		Me.checkEditMessageMediaAppointmentBookCreditWarning.Size = New System.Drawing.Size(341, 19)
		Me.checkEditMessageMediaAppointmentBookCreditWarning.TabIndex = 25
		'
		'checkEditMessageMediaCreditWarning
		'
		Me.checkEditMessageMediaCreditWarning.Location = New System.Drawing.Point(27, 137)
		Me.checkEditMessageMediaCreditWarning.Name = "checkEditMessageMediaCreditWarning"
		Me.checkEditMessageMediaCreditWarning.Properties.Caption = "Display credit warning balance when opening reminder screen"
		Me.checkEditMessageMediaCreditWarning.Size = New System.Drawing.Size(325, 19)
		Me.checkEditMessageMediaCreditWarning.TabIndex = 24
		'
		'checkEditMessageMediaCheckReplies
		'
		Me.checkEditMessageMediaCheckReplies.Location = New System.Drawing.Point(27, 113)
		Me.checkEditMessageMediaCheckReplies.Name = "checkEditMessageMediaCheckReplies"
		Me.checkEditMessageMediaCheckReplies.Properties.Caption = "Check Contoso SMS for replies to appointment reminders"
		Me.checkEditMessageMediaCheckReplies.Size = New System.Drawing.Size(300, 19)
		Me.checkEditMessageMediaCheckReplies.TabIndex = 23
		Me.checkEditMessageMediaCheckReplies.ToolTip = "Only available if the Contoso Allied scheduler is installed or if a hosted customer. P" &
	"lease contact support to setup these options."
		Me.checkEditMessageMediaCheckReplies.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		'
		'textEditMessageMediaCreditWarningCredits
		'
		Me.textEditMessageMediaCreditWarningCredits.Location = New System.Drawing.Point(384, 160)
		Me.textEditMessageMediaCreditWarningCredits.Name = "textEditMessageMediaCreditWarningCredits"
		Me.textEditMessageMediaCreditWarningCredits.Size = New System.Drawing.Size(59, 20)
		Me.textEditMessageMediaCreditWarningCredits.TabIndex = 12
		'
		'LabelControl2
		'
		Me.LabelControl2.Location = New System.Drawing.Point(24, 80)
		Me.LabelControl2.Name = "LabelControl2"
		Me.LabelControl2.Size = New System.Drawing.Size(86, 13)
		Me.LabelControl2.TabIndex = 13
		Me.LabelControl2.Text = "Contoso SMS Username"
		'
		'textEditMessageMediaUsername
		'
		Me.textEditMessageMediaUsername.Location = New System.Drawing.Point(189, 80)
		Me.textEditMessageMediaUsername.Name = "textEditMessageMediaUsername"
		Me.textEditMessageMediaUsername.Size = New System.Drawing.Size(186, 20)
		Me.textEditMessageMediaUsername.TabIndex = 11
		'
		'LabelControl3
		'
		Me.LabelControl3.Location = New System.Drawing.Point(384, 140)
		Me.LabelControl3.Name = "LabelControl3"
		Me.LabelControl3.Size = New System.Drawing.Size(103, 13)
		Me.LabelControl3.TabIndex = 15
		Me.LabelControl3.Text = "SMS Warning Balance"
		'
		'btnSMSReminder
		'
		Me.btnSMSReminder.Location = New System.Drawing.Point(12, 60)
		Me.btnSMSReminder.Name = "btnSMSReminder"
		Me.btnSMSReminder.Size = New System.Drawing.Size(194, 22)
		Me.btnSMSReminder.StyleController = Me.LayoutControl4
		Me.btnSMSReminder.TabIndex = 1
		Me.btnSMSReminder.Text = "Reminder Templates"
		'
		'grpSMSCentral
		'
		Me.grpSMSCentral.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.grpSMSCentral.AppearanceCaption.Options.UseFont = True
		Me.grpSMSCentral.Controls.Add(Me.chkDisableAllReplies)
		Me.grpSMSCentral.Controls.Add(Me.PictureEdit1)
		Me.grpSMSCentral.Controls.Add(Me.lnkSMSCentralReplyOptions)
		Me.grpSMSCentral.Controls.Add(Me.lnkSMSCentralRegistration)
		Me.grpSMSCentral.Controls.Add(Me.SMSCentralPasswordTextEdit)
		Me.grpSMSCentral.Controls.Add(Me.LabelControl14)
		Me.grpSMSCentral.Controls.Add(Me.SMSCentralUsernameTextEdit)
		Me.grpSMSCentral.Controls.Add(Me.LabelControl20)
		Me.grpSMSCentral.Location = New System.Drawing.Point(24, 278)
		Me.grpSMSCentral.Name = "grpSMSCentral"
		Me.grpSMSCentral.Size = New System.Drawing.Size(562, 76)
		Me.grpSMSCentral.TabIndex = 4
		Me.grpSMSCentral.Text = "SMS Central"
		'
		'chkDisableAllReplies
		'
		Me.chkDisableAllReplies.Location = New System.Drawing.Point(384, 112)
		Me.chkDisableAllReplies.Name = "chkDisableAllReplies"
		Me.chkDisableAllReplies.Properties.Caption = "Disable all Replies"
		Me.chkDisableAllReplies.Size = New System.Drawing.Size(117, 19)
		Me.chkDisableAllReplies.TabIndex = 23
		'
		'PictureEdit1
		'
		Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictureEdit1.EditValue = My.Resources.Resources.SMSCentral
		Me.PictureEdit1.Location = New System.Drawing.Point(21, 144)
		Me.PictureEdit1.Name = "PictureEdit1"
		Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
		Me.PictureEdit1.Size = New System.Drawing.Size(356, 96)
		Me.PictureEdit1.TabIndex = 22
		'
		'lnkSMSCentralReplyOptions
		'
		Me.lnkSMSCentralReplyOptions.EditValue = "Information about setting up replies at SMS Central"
		Me.lnkSMSCentralReplyOptions.Location = New System.Drawing.Point(21, 109)
		Me.lnkSMSCentralReplyOptions.Name = "lnkSMSCentralReplyOptions"
		Me.lnkSMSCentralReplyOptions.Properties.Appearance.Options.UseTextOptions = True
		Me.lnkSMSCentralReplyOptions.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkSMSCentralReplyOptions.Properties.AppearanceFocused.Options.UseTextOptions = True
		Me.lnkSMSCentralReplyOptions.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkSMSCentralReplyOptions.Size = New System.Drawing.Size(356, 20)
		Me.lnkSMSCentralReplyOptions.TabIndex = 20
		'
		'lnkSMSCentralRegistration
		'
		Me.lnkSMSCentralRegistration.EditValue = "Register an account at SMS Central"
		Me.lnkSMSCentralRegistration.Location = New System.Drawing.Point(21, 83)
		Me.lnkSMSCentralRegistration.Name = "lnkSMSCentralRegistration"
		Me.lnkSMSCentralRegistration.Properties.Appearance.Options.UseTextOptions = True
		Me.lnkSMSCentralRegistration.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkSMSCentralRegistration.Properties.AppearanceFocused.Options.UseTextOptions = True
		Me.lnkSMSCentralRegistration.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkSMSCentralRegistration.Size = New System.Drawing.Size(356, 20)
		Me.lnkSMSCentralRegistration.TabIndex = 20
		'
		'SMSCentralPasswordTextEdit
		'
		Me.SMSCentralPasswordTextEdit.Location = New System.Drawing.Point(189, 57)
		Me.SMSCentralPasswordTextEdit.Name = "SMSCentralPasswordTextEdit"
		Me.SMSCentralPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.SMSCentralPasswordTextEdit.Size = New System.Drawing.Size(186, 20)
		Me.SMSCentralPasswordTextEdit.TabIndex = 12
		'
		'LabelControl14
		'
		Me.LabelControl14.Location = New System.Drawing.Point(21, 31)
		Me.LabelControl14.Name = "LabelControl14"
		Me.LabelControl14.Size = New System.Drawing.Size(148, 13)
		Me.LabelControl14.TabIndex = 13
		Me.LabelControl14.Text = "SMS Central email or username"
		'
		'SMSCentralUsernameTextEdit
		'
		Me.SMSCentralUsernameTextEdit.Location = New System.Drawing.Point(189, 31)
		Me.SMSCentralUsernameTextEdit.Name = "SMSCentralUsernameTextEdit"
		Me.SMSCentralUsernameTextEdit.Size = New System.Drawing.Size(186, 20)
		Me.SMSCentralUsernameTextEdit.TabIndex = 11
		'
		'LabelControl20
		'
		Me.LabelControl20.Location = New System.Drawing.Point(21, 57)
		Me.LabelControl20.Name = "LabelControl20"
		Me.LabelControl20.Size = New System.Drawing.Size(107, 13)
		Me.LabelControl20.TabIndex = 15
		Me.LabelControl20.Text = "SMS Central Password"
		'
		'SMSWarningBalance
		'
		Me.SMSWarningBalance.EditValue = 10
		Me.SMSWarningBalance.Location = New System.Drawing.Point(464, 36)
		Me.SMSWarningBalance.Name = "SMSWarningBalance"
		Me.SMSWarningBalance.Properties.Appearance.Options.UseTextOptions = True
		Me.SMSWarningBalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.SMSWarningBalance.Properties.DisplayFormat.FormatString = "N00"
		Me.SMSWarningBalance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.SMSWarningBalance.Properties.EditFormat.FormatString = "N00"
		Me.SMSWarningBalance.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.SMSWarningBalance.Size = New System.Drawing.Size(134, 20)
		Me.SMSWarningBalance.StyleController = Me.LayoutControl4
		Me.SMSWarningBalance.TabIndex = 6
		'
		'btnCheckSMSBalance
		'
		Me.btnCheckSMSBalance.Location = New System.Drawing.Point(406, 60)
		Me.btnCheckSMSBalance.Name = "btnCheckSMSBalance"
		Me.btnCheckSMSBalance.Size = New System.Drawing.Size(192, 22)
		Me.btnCheckSMSBalance.StyleController = Me.LayoutControl4
		Me.btnCheckSMSBalance.TabIndex = 5
		Me.btnCheckSMSBalance.Text = "Check SMS Balance"
		'
		'grpSMSGlobal
		'
		Me.grpSMSGlobal.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.grpSMSGlobal.AppearanceCaption.Options.UseFont = True
		Me.grpSMSGlobal.Controls.Add(Me.LabelControl7)
		Me.grpSMSGlobal.Controls.Add(Me.lnkReplyInformation)
		Me.grpSMSGlobal.Controls.Add(Me.rgrpSMSGlobalReplies)
		Me.grpSMSGlobal.Controls.Add(Me.SMSGlobalPasswordUnencryptedTextEdit)
		Me.grpSMSGlobal.Controls.Add(Me.Label10)
		Me.grpSMSGlobal.Controls.Add(Me.SMSGlobalUsernameUnEncryptedTextEdit)
		Me.grpSMSGlobal.Controls.Add(Me.Label17)
		Me.grpSMSGlobal.Location = New System.Drawing.Point(24, 169)
		Me.grpSMSGlobal.Name = "grpSMSGlobal"
		Me.grpSMSGlobal.Size = New System.Drawing.Size(562, 435)
		Me.grpSMSGlobal.TabIndex = 1
		Me.grpSMSGlobal.Text = "SMS Global"
		'
		'LabelControl7
		'
		Me.LabelControl7.AllowHtmlString = True
		Me.LabelControl7.Appearance.Options.UseTextOptions = True
		Me.LabelControl7.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
		Me.LabelControl7.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelControl7.Location = New System.Drawing.Point(23, 83)
		Me.LabelControl7.Name = "LabelControl7"
		Me.LabelControl7.Size = New System.Drawing.Size(352, 101)
		Me.LabelControl7.TabIndex = 21
		Me.LabelControl7.Text = resources.GetString("LabelControl7.Text")
		'
		'lnkReplyInformation
		'
		Me.lnkReplyInformation.EditValue = "More information about Reply options"
		Me.lnkReplyInformation.Location = New System.Drawing.Point(23, 300)
		Me.lnkReplyInformation.Name = "lnkReplyInformation"
		Me.lnkReplyInformation.Properties.Appearance.Options.UseTextOptions = True
		Me.lnkReplyInformation.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkReplyInformation.Properties.AppearanceFocused.Options.UseTextOptions = True
		Me.lnkReplyInformation.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.lnkReplyInformation.Size = New System.Drawing.Size(354, 20)
		Me.lnkReplyInformation.TabIndex = 20
		'
		'rgrpSMSGlobalReplies
		'
		Me.rgrpSMSGlobalReplies.Location = New System.Drawing.Point(21, 190)
		Me.rgrpSMSGlobalReplies.Name = "rgrpSMSGlobalReplies"
		Me.rgrpSMSGlobalReplies.Properties.Columns = 1
		Me.rgrpSMSGlobalReplies.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "No SMS Replies accepted"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Send SMS Replies to Registered Email address"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Send SMS Replies to the Reply number listed above"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Replies to vellaLix (Network Version Only)")})
		Me.rgrpSMSGlobalReplies.Size = New System.Drawing.Size(354, 78)
		Me.rgrpSMSGlobalReplies.TabIndex = 19
		'
		'SMSGlobalPasswordUnencryptedTextEdit
		'
		Me.SMSGlobalPasswordUnencryptedTextEdit.Location = New System.Drawing.Point(189, 57)
		Me.SMSGlobalPasswordUnencryptedTextEdit.Name = "SMSGlobalPasswordUnencryptedTextEdit"
		Me.SMSGlobalPasswordUnencryptedTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.SMSGlobalPasswordUnencryptedTextEdit.Size = New System.Drawing.Size(186, 20)
		Me.SMSGlobalPasswordUnencryptedTextEdit.TabIndex = 12
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(21, 31)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(112, 13)
		Me.Label10.TabIndex = 13
		Me.Label10.Text = "SMS API Key Username"
		'
		'SMSGlobalUsernameUnEncryptedTextEdit
		'
		Me.SMSGlobalUsernameUnEncryptedTextEdit.Location = New System.Drawing.Point(189, 31)
		Me.SMSGlobalUsernameUnEncryptedTextEdit.Name = "SMSGlobalUsernameUnEncryptedTextEdit"
		Me.SMSGlobalUsernameUnEncryptedTextEdit.Size = New System.Drawing.Size(186, 20)
		Me.SMSGlobalUsernameUnEncryptedTextEdit.TabIndex = 11
		'
		'Label17
		'
		Me.Label17.Location = New System.Drawing.Point(21, 57)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(110, 13)
		Me.Label17.TabIndex = 15
		Me.Label17.Text = "SMS API Key Password"
		'
		'btnSMSTest
		'
		Me.btnSMSTest.Location = New System.Drawing.Point(210, 60)
		Me.btnSMSTest.Name = "btnSMSTest"
		Me.btnSMSTest.Size = New System.Drawing.Size(192, 22)
		Me.btnSMSTest.StyleController = Me.LayoutControl4
		Me.btnSMSTest.TabIndex = 3
		Me.btnSMSTest.Text = "Test SMS"
		'
		'rgrpSMSProvider
		'
		Me.rgrpSMSProvider.Location = New System.Drawing.Point(12, 86)
		Me.rgrpSMSProvider.Name = "rgrpSMSProvider"
		Me.rgrpSMSProvider.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("MessageMedia", "Contoso SMS"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SMSCentral", "SMS Central"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SMSGlobal", "SMS Global")})
		Me.rgrpSMSProvider.Size = New System.Drawing.Size(586, 67)
		Me.rgrpSMSProvider.StyleController = Me.LayoutControl4
		Me.rgrpSMSProvider.TabIndex = 12
		'
		'SMSHeaderInfo
		'
		Me.SMSHeaderInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.SMSHeaderInfo.EditValue = My.Resources.Resources.information
		Me.SMSHeaderInfo.Location = New System.Drawing.Point(544, 12)
		Me.SMSHeaderInfo.Name = "SMSHeaderInfo"
		Me.SMSHeaderInfo.Properties.ZoomAccelerationFactor = 1.0R
		Me.SMSHeaderInfo.Size = New System.Drawing.Size(54, 20)
		Me.SMSHeaderInfo.StyleController = Me.LayoutControl4
		ToolTipTitleItem1.Appearance.Options.UseImage = True
		ToolTipTitleItem1.Text = "Sender ID or 'Reply to' Number"
		ToolTipItem1.LeftIndent = 6
		ToolTipTitleItem3.LeftIndent = 6
		ToolTipTitleItem3.Text = "Please note: 11 character limit - no spaces allowed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is an SMS limitation."
		SuperToolTip1.Items.Add(ToolTipTitleItem1)
		SuperToolTip1.Items.Add(ToolTipItem1)
		SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
		SuperToolTip1.Items.Add(ToolTipTitleItem3)
		Me.SMSHeaderInfo.SuperTip = SuperToolTip1
		Me.SMSHeaderInfo.TabIndex = 11
		'
		'txtCountryCode
		'
		Me.txtCountryCode.Enabled = False
		Me.txtCountryCode.Location = New System.Drawing.Point(261, 36)
		Me.txtCountryCode.Name = "txtCountryCode"
		Me.txtCountryCode.Properties.Appearance.Options.UseTextOptions = True
		Me.txtCountryCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.txtCountryCode.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.txtCountryCode.Properties.Mask.EditMask = "n0"
		Me.txtCountryCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
		Me.txtCountryCode.Properties.MaxLength = 2
		Me.txtCountryCode.Properties.NullText = "61"
		Me.txtCountryCode.Size = New System.Drawing.Size(74, 20)
		Me.txtCountryCode.StyleController = Me.LayoutControl4
		Me.txtCountryCode.TabIndex = 11
		'
		'SMSHeaderTextEdit
		'
		Me.SMSHeaderTextEdit.Location = New System.Drawing.Point(261, 12)
		Me.SMSHeaderTextEdit.Name = "SMSHeaderTextEdit"
		Me.SMSHeaderTextEdit.Properties.MaxLength = 11
		Me.SMSHeaderTextEdit.Size = New System.Drawing.Size(279, 20)
		Me.SMSHeaderTextEdit.StyleController = Me.LayoutControl4
		Me.SMSHeaderTextEdit.TabIndex = 3
		Me.SMSHeaderTextEdit.ToolTip = "This text will appear as the header of each SMS Message sent. It can be up to 11 " &
	"Characters long. (No spaces allowed)"
		Me.SMSHeaderTextEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		Me.SMSHeaderTextEdit.ToolTipTitle = "Sender ID or Reply to number"
		'
		'lcgSMSCentral
		'
		Me.lcgSMSCentral.CustomizationFormText = "lcgSMSCentral"
		Me.lcgSMSCentral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
		Me.lcgSMSCentral.Location = New System.Drawing.Point(0, 254)
		Me.lcgSMSCentral.Name = "lcgSMSCentral"
		Me.lcgSMSCentral.Size = New System.Drawing.Size(590, 104)
		Me.lcgSMSCentral.TextVisible = False
		'
		'LayoutControlItem6
		'
		Me.LayoutControlItem6.Control = Me.grpSMSCentral
		Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem64"
		Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem6.Name = "LayoutControlItem64"
		Me.LayoutControlItem6.Size = New System.Drawing.Size(566, 80)
		Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem6.TextVisible = False
		'
		'lcgMessageMedia
		'
		Me.lcgMessageMedia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
		Me.lcgMessageMedia.Location = New System.Drawing.Point(0, 254)
		Me.lcgMessageMedia.Name = "lcgMessageMedia"
		Me.lcgMessageMedia.Size = New System.Drawing.Size(590, 354)
		Me.lcgMessageMedia.TextVisible = False
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.grpMessageMedia
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(566, 330)
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem2.TextVisible = False
		'
		'LayoutControlGroup3
		'
		Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup13"
		Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup3.GroupBordersVisible = False
		Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciSMS, Me.LayoutControlItem3, Me.lcgSMSGlobal, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.lciSMSWarningBalance, Me.LayoutControlItem4})
		Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup3.Name = "Root"
		Me.LayoutControlGroup3.Size = New System.Drawing.Size(610, 628)
		Me.LayoutControlGroup3.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.txtCountryCode
		Me.LayoutControlItem1.CustomizationFormText = "Country Code (e.g. Australia = 61 NZ = 64)"
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
		Me.LayoutControlItem1.Name = "LayoutControlItem65"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(327, 24)
		Me.LayoutControlItem1.Text = "Country Code (e.g. Australia = 61 NZ = 64)"
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(246, 13)
		'
		'lciSMS
		'
		Me.lciSMS.Control = Me.rgrpSMSProvider
		Me.lciSMS.CustomizationFormText = "lciSMS"
		Me.lciSMS.Location = New System.Drawing.Point(0, 74)
		Me.lciSMS.MaxSize = New System.Drawing.Size(0, 71)
		Me.lciSMS.MinSize = New System.Drawing.Size(54, 71)
		Me.lciSMS.Name = "lciSMS"
		Me.lciSMS.Size = New System.Drawing.Size(590, 71)
		Me.lciSMS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.lciSMS.TextSize = New System.Drawing.Size(0, 0)
		Me.lciSMS.TextVisible = False
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.SMSHeaderTextEdit
		Me.LayoutControlItem3.CustomizationFormText = "Sender ID/Reply Number (Limit 11 char. No spaces)"
		Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem3.Name = "LayoutControlItem62"
		Me.LayoutControlItem3.Size = New System.Drawing.Size(532, 24)
		Me.LayoutControlItem3.Text = "Sender ID/Reply Number (Limit 11 char. No spaces)"
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(246, 13)
		'
		'lcgSMSGlobal
		'
		Me.lcgSMSGlobal.CustomizationFormText = "lcgSMSGlobal"
		Me.lcgSMSGlobal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
		Me.lcgSMSGlobal.Location = New System.Drawing.Point(0, 145)
		Me.lcgSMSGlobal.Name = "lcgSMSGlobal"
		Me.lcgSMSGlobal.Size = New System.Drawing.Size(590, 463)
		Me.lcgSMSGlobal.TextVisible = False
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.grpSMSGlobal
		Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem61"
		Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem5.Name = "LayoutControlItem61"
		Me.LayoutControlItem5.Size = New System.Drawing.Size(566, 439)
		Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem5.TextVisible = False
		'
		'LayoutControlItem7
		'
		Me.LayoutControlItem7.Control = Me.btnSMSReminder
		Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem67"
		Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
		Me.LayoutControlItem7.Name = "LayoutControlItem67"
		Me.LayoutControlItem7.Size = New System.Drawing.Size(198, 26)
		Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem7.TextVisible = False
		'
		'LayoutControlItem8
		'
		Me.LayoutControlItem8.Control = Me.btnSMSTest
		Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem68"
		Me.LayoutControlItem8.Location = New System.Drawing.Point(198, 48)
		Me.LayoutControlItem8.Name = "LayoutControlItem68"
		Me.LayoutControlItem8.Size = New System.Drawing.Size(196, 26)
		Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem8.TextVisible = False
		'
		'LayoutControlItem9
		'
		Me.LayoutControlItem9.Control = Me.btnCheckSMSBalance
		Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem69"
		Me.LayoutControlItem9.Location = New System.Drawing.Point(394, 48)
		Me.LayoutControlItem9.Name = "LayoutControlItem69"
		Me.LayoutControlItem9.Size = New System.Drawing.Size(196, 26)
		Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem9.TextVisible = False
		'
		'lciSMSWarningBalance
		'
		Me.lciSMSWarningBalance.Control = Me.SMSWarningBalance
		Me.lciSMSWarningBalance.CustomizationFormText = "SMS Warning Balance ($)"
		Me.lciSMSWarningBalance.Location = New System.Drawing.Point(327, 24)
		Me.lciSMSWarningBalance.MinSize = New System.Drawing.Size(161, 24)
		Me.lciSMSWarningBalance.Name = "lciSMSWarningBalance"
		Me.lciSMSWarningBalance.Size = New System.Drawing.Size(263, 24)
		Me.lciSMSWarningBalance.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.lciSMSWarningBalance.Text = "SMS Warning Balance ($)"
		Me.lciSMSWarningBalance.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.UseParentOptions
		Me.lciSMSWarningBalance.TextSize = New System.Drawing.Size(120, 13)
		Me.lciSMSWarningBalance.TextToControlDistance = 5
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.SMSHeaderInfo
		Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem63"
		Me.LayoutControlItem4.Location = New System.Drawing.Point(532, 0)
		Me.LayoutControlItem4.Name = "LayoutControlItem63"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(58, 24)
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem4.TextVisible = False
		'
		'tbpEmailReminders
		'
		Me.tbpEmailReminders.Controls.Add(Me.GroupControl1)
		Me.tbpEmailReminders.Name = "tbpEmailReminders"
		Me.tbpEmailReminders.Size = New System.Drawing.Size(610, 628)
		Me.tbpEmailReminders.Text = "Email Reminders"
		'
		'GroupControl1
		'
		Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
		Me.GroupControl1.AppearanceCaption.Options.UseFont = True
		Me.GroupControl1.Controls.Add(Me.LabelControl1)
		Me.GroupControl1.Controls.Add(Me.btnEmailReminder)
		Me.GroupControl1.Controls.Add(Me.txtSMTPTimeout)
		Me.GroupControl1.Controls.Add(Me.btnEmailTest)
		Me.GroupControl1.Controls.Add(Me.Label9)
		Me.GroupControl1.Controls.Add(Me.txtSMTPPort)
		Me.GroupControl1.Controls.Add(Me.chkUseSSL)
		Me.GroupControl1.Controls.Add(Me.Label1)
		Me.GroupControl1.Controls.Add(Me.SendFromEmailAddressTextEdit)
		Me.GroupControl1.Controls.Add(Me.txtSMTPUsername)
		Me.GroupControl1.Controls.Add(Me.txtSMTPServer)
		Me.GroupControl1.Controls.Add(Me.Label5)
		Me.GroupControl1.Controls.Add(Me.txtSMTPPassword)
		Me.GroupControl1.Controls.Add(Me.Label4)
		Me.GroupControl1.Controls.Add(Me.Label3)
		Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
		Me.GroupControl1.Name = "GroupControl1"
		Me.GroupControl1.Size = New System.Drawing.Size(610, 628)
		Me.GroupControl1.TabIndex = 0
		Me.GroupControl1.Text = "Email Reminders"
		'
		'LabelControl1
		'
		Me.LabelControl1.Location = New System.Drawing.Point(15, 165)
		Me.LabelControl1.Name = "LabelControl1"
		Me.LabelControl1.Size = New System.Drawing.Size(98, 13)
		Me.LabelControl1.TabIndex = 8
		Me.LabelControl1.Text = "SMTP Timeout (sec.)"
		'
		'btnEmailReminder
		'
		Me.btnEmailReminder.Location = New System.Drawing.Point(15, 245)
		Me.btnEmailReminder.Name = "btnEmailReminder"
		Me.btnEmailReminder.Size = New System.Drawing.Size(191, 23)
		Me.btnEmailReminder.TabIndex = 2
		Me.btnEmailReminder.Text = "Reminder Templates"
		'
		'txtSMTPTimeout
		'
		Me.txtSMTPTimeout.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
		Me.txtSMTPTimeout.Location = New System.Drawing.Point(132, 162)
		Me.txtSMTPTimeout.Name = "txtSMTPTimeout"
		Me.txtSMTPTimeout.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.txtSMTPTimeout.Properties.IsFloatValue = False
		Me.txtSMTPTimeout.Properties.Mask.EditMask = "N00"
		Me.txtSMTPTimeout.Properties.MaxValue = New Decimal(New Integer() {900, 0, 0, 0})
		Me.txtSMTPTimeout.Properties.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
		Me.txtSMTPTimeout.Size = New System.Drawing.Size(58, 20)
		ToolTipTitleItem4.Text = "SMTP Timeout"
		ToolTipItem2.LeftIndent = 6
		ToolTipItem2.Text = "The duration (in seconds) that vellaLix will attempt to send an email before re" &
	"turning a timeout error"
		ToolTipTitleItem2.LeftIndent = 6
		ToolTipTitleItem2.Text = "Minimum = 10 seconds, Maximum = 900 seconds"
		SuperToolTip2.Items.Add(ToolTipTitleItem4)
		SuperToolTip2.Items.Add(ToolTipItem2)
		SuperToolTip2.Items.Add(ToolTipTitleItem2)
		Me.txtSMTPTimeout.SuperTip = SuperToolTip2
		Me.txtSMTPTimeout.TabIndex = 7
		'
		'btnEmailTest
		'
		Me.btnEmailTest.Location = New System.Drawing.Point(222, 245)
		Me.btnEmailTest.Name = "btnEmailTest"
		Me.btnEmailTest.Size = New System.Drawing.Size(191, 23)
		Me.btnEmailTest.TabIndex = 4
		Me.btnEmailTest.Text = "Test Email"
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(15, 138)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(49, 13)
		Me.Label9.TabIndex = 6
		Me.Label9.Text = "SMTP Port"
		'
		'txtSMTPPort
		'
		Me.txtSMTPPort.EditValue = New Decimal(New Integer() {25, 0, 0, 0})
		Me.txtSMTPPort.Location = New System.Drawing.Point(132, 135)
		Me.txtSMTPPort.Name = "txtSMTPPort"
		Me.txtSMTPPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.txtSMTPPort.Properties.IsFloatValue = False
		Me.txtSMTPPort.Properties.Mask.EditMask = "N00"
		Me.txtSMTPPort.Size = New System.Drawing.Size(58, 20)
		Me.txtSMTPPort.TabIndex = 5
		'
		'chkUseSSL
		'
		Me.chkUseSSL.Location = New System.Drawing.Point(199, 135)
		Me.chkUseSSL.Name = "chkUseSSL"
		Me.chkUseSSL.Properties.Caption = "Use Secure Channel (SSL or TLS)"
		Me.chkUseSSL.Size = New System.Drawing.Size(179, 19)
		Me.chkUseSSL.TabIndex = 4
		Me.chkUseSSL.ToolTip = "Only check this if your SMTP provider requires you to use SSL/TLS"
		Me.chkUseSSL.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(15, 111)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(166, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Send From/Reply To Email Address"
		'
		'SendFromEmailAddressTextEdit
		'
		Me.SendFromEmailAddressTextEdit.Location = New System.Drawing.Point(199, 108)
		Me.SendFromEmailAddressTextEdit.Name = "SendFromEmailAddressTextEdit"
		Me.SendFromEmailAddressTextEdit.Size = New System.Drawing.Size(179, 20)
		Me.SendFromEmailAddressTextEdit.TabIndex = 3
		Me.SendFromEmailAddressTextEdit.ToolTip = "This address will appear in the 'From' line of each outgoing email reminder."
		Me.SendFromEmailAddressTextEdit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		Me.SendFromEmailAddressTextEdit.ToolTipTitle = "Send From Address"
		'
		'txtSMTPUsername
		'
		Me.txtSMTPUsername.Location = New System.Drawing.Point(199, 56)
		Me.txtSMTPUsername.Name = "txtSMTPUsername"
		Me.txtSMTPUsername.Size = New System.Drawing.Size(179, 20)
		Me.txtSMTPUsername.TabIndex = 1
		Me.txtSMTPUsername.ToolTip = "*Not usually required - only required if your email client (eg Outlook) requires " &
	"a Username to send email."
		Me.txtSMTPUsername.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		Me.txtSMTPUsername.ToolTipTitle = "SMTP Username"
		'
		'txtSMTPServer
		'
		Me.txtSMTPServer.Location = New System.Drawing.Point(199, 30)
		Me.txtSMTPServer.Name = "txtSMTPServer"
		Me.txtSMTPServer.Size = New System.Drawing.Size(179, 20)
		Me.txtSMTPServer.TabIndex = 0
		Me.txtSMTPServer.ToolTip = "Mail Server that your emails are sent from. Also known as SMTP Server"
		Me.txtSMTPServer.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		Me.txtSMTPServer.ToolTipTitle = "Outgoing Mail Server"
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(15, 85)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(149, 13)
		Me.Label5.TabIndex = 1
		Me.Label5.Text = "Outgoing Mail Server Password"
		'
		'txtSMTPPassword
		'
		Me.txtSMTPPassword.Location = New System.Drawing.Point(199, 82)
		Me.txtSMTPPassword.Name = "txtSMTPPassword"
		Me.txtSMTPPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtSMTPPassword.Size = New System.Drawing.Size(179, 20)
		Me.txtSMTPPassword.TabIndex = 2
		Me.txtSMTPPassword.ToolTip = "*Not usually required - only required if your email client (eg Outlook) requires " &
	"a password to send email"
		Me.txtSMTPPassword.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
		Me.txtSMTPPassword.ToolTipTitle = "SMTP Password"
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(15, 59)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(151, 13)
		Me.Label4.TabIndex = 1
		Me.Label4.Text = "Outgoing Mail Server Username"
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(15, 33)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(100, 13)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "Outgoing Mail Server"
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Root1})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 700)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'Root1
		'
		Me.Root1.CustomizationFormText = "LayoutControlGroup12"
		Me.Root1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.Root1.GroupBordersVisible = False
		Me.Root1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem60})
		Me.Root1.Location = New System.Drawing.Point(0, 0)
		Me.Root1.Name = "Root1"
		Me.Root1.Size = New System.Drawing.Size(640, 680)
		Me.Root1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
		Me.Root1.Text = "Root"
		Me.Root1.TextVisible = False
		'
		'LayoutControlItem60
		'
		Me.LayoutControlItem60.Control = Me.tbcReminders
		Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
		Me.LayoutControlItem60.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem60.Name = "LayoutControlItem60"
		Me.LayoutControlItem60.Size = New System.Drawing.Size(620, 660)
		Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem60.TextVisible = False
		'
		'Options_Reminders
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.LayoutControl1)
		Me.Name = "Options_Reminders"
		Me.Size = New System.Drawing.Size(660, 700)
		CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.LayoutControl1.ResumeLayout(False)
		CType(Me.tbcReminders, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tbcReminders.ResumeLayout(False)
		Me.tbpSMSReminders.ResumeLayout(False)
		CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.LayoutControl4.ResumeLayout(False)
		CType(Me.grpMessageMedia, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpMessageMedia.ResumeLayout(False)
		Me.grpMessageMedia.PerformLayout()
		CType(Me.checkEditMessageMediaAppointmentBookCreditWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.checkEditMessageMediaCreditWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.checkEditMessageMediaCheckReplies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.textEditMessageMediaCreditWarningCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.textEditMessageMediaUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpSMSCentral, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpSMSCentral.ResumeLayout(False)
		Me.grpSMSCentral.PerformLayout()
		CType(Me.chkDisableAllReplies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lnkSMSCentralReplyOptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lnkSMSCentralRegistration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSCentralPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSCentralUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSWarningBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grpSMSGlobal, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpSMSGlobal.ResumeLayout(False)
		Me.grpSMSGlobal.PerformLayout()
		CType(Me.lnkReplyInformation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rgrpSMSGlobalReplies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSGlobalPasswordUnencryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSGlobalUsernameUnEncryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rgrpSMSProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSHeaderInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCountryCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SMSHeaderTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lcgSMSCentral, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lcgMessageMedia, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lciSMS, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lcgSMSGlobal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lciSMSWarningBalance, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tbpEmailReminders.ResumeLayout(False)
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupControl1.ResumeLayout(False)
		Me.GroupControl1.PerformLayout()
		CType(Me.txtSMTPTimeout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSMTPPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkUseSSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SendFromEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSMTPUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSMTPServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSMTPPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Root1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents tbcReminders As DevExpress.XtraTab.XtraTabControl
	Friend WithEvents tbpSMSReminders As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents btnSMSReminder As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents grpSMSCentral As DevExpress.XtraEditors.GroupControl
	Friend WithEvents chkDisableAllReplies As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
	Friend WithEvents lnkSMSCentralReplyOptions As DevExpress.XtraEditors.HyperLinkEdit
	Friend WithEvents lnkSMSCentralRegistration As DevExpress.XtraEditors.HyperLinkEdit
	Friend WithEvents SMSCentralPasswordTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents SMSCentralUsernameTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents SMSWarningBalance As DevExpress.XtraEditors.TextEdit
	Friend WithEvents btnCheckSMSBalance As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents grpSMSGlobal As DevExpress.XtraEditors.GroupControl
	Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lnkReplyInformation As DevExpress.XtraEditors.HyperLinkEdit
	Friend WithEvents rgrpSMSGlobalReplies As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents SMSGlobalPasswordUnencryptedTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents SMSGlobalUsernameUnEncryptedTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents Label17 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents btnSMSTest As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents rgrpSMSProvider As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents SMSHeaderInfo As DevExpress.XtraEditors.PictureEdit
	Friend WithEvents txtCountryCode As DevExpress.XtraEditors.TextEdit
	Friend WithEvents SMSHeaderTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciSMS As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lcgSMSGlobal As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lcgSMSCentral As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lciSMSWarningBalance As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents tbpEmailReminders As DevExpress.XtraTab.XtraTabPage
	Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
	Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents btnEmailReminder As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents txtSMTPTimeout As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents btnEmailTest As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtSMTPPort As DevExpress.XtraEditors.SpinEdit
	Friend WithEvents chkUseSSL As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents SendFromEmailAddressTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents txtSMTPUsername As DevExpress.XtraEditors.TextEdit
	Friend WithEvents txtSMTPServer As DevExpress.XtraEditors.TextEdit
	Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents txtSMTPPassword As DevExpress.XtraEditors.TextEdit
	Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents Root1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lcgMessageMedia As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents grpMessageMedia As DevExpress.XtraEditors.GroupControl
	Friend WithEvents checkEditMessageMediaCheckReplies As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents textEditMessageMediaCreditWarningCredits As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents textEditMessageMediaUsername As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSMSCredit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents checkEditMessageMediaAppointmentBookCreditWarning As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents checkEditMessageMediaCreditWarning As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
End Namespace
