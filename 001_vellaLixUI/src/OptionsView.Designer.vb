Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsView))
        Me.tbcOptions = New DevExpress.XtraTab.XtraTabControl()
        Me.tbpApptPrefs = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpCalendars = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpCertificates = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpClientPrefs = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpBackup = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpDocuments = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpErrorHandling = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpInvoiceOptions = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpMailChimp = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpFinExports = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpLive = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpOfflineOnline = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpOutlook = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpPractice = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpReminders = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpSecureMessaging = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpTyro = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpUserAdmin = New DevExpress.XtraTab.XtraTabPage()
        Me.tbpSystem = New DevExpress.XtraTab.XtraTabPage()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.ProviderDetailsBindingSource = New System.Windows.Forms.BindingSource()
        Me.HealthFundBindingSource = New System.Windows.Forms.BindingSource()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OptionsLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CountriesBindingSource = New System.Windows.Forms.BindingSource()
        Me.OptionsErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        CType(Me.tbcOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcOptions.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProviderDetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthFundBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcOptions
        '
        Me.tbcOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tbcOptions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tbcOptions.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tbcOptions.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.tbcOptions.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.tbcOptions.Location = New System.Drawing.Point(9, 33)
        Me.tbcOptions.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.tbcOptions.Name = "tbcOptions"
        Me.tbcOptions.SelectedTabPage = Me.tbpApptPrefs
        Me.tbcOptions.Size = New System.Drawing.Size(724, 671)
        Me.tbcOptions.TabIndex = 0
        Me.tbcOptions.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbpApptPrefs, Me.tbpCalendars, Me.tbpCertificates, Me.tbpClientPrefs, Me.tbpBackup, Me.tbpDocuments, Me.tbpErrorHandling, Me.tbpInvoiceOptions, Me.tbpMailChimp, Me.tbpFinExports, Me.tbpLive, Me.tbpOfflineOnline, Me.tbpOutlook, Me.tbpPractice, Me.tbpReminders, Me.tbpSecureMessaging, Me.tbpTyro, Me.tbpUserAdmin, Me.tbpSystem})
        '
        'tbpApptPrefs
        '
        Me.tbpApptPrefs.Name = "tbpApptPrefs"
        Me.tbpApptPrefs.Size = New System.Drawing.Size(586, 665)
        Me.tbpApptPrefs.Text = "Appointment Book"
        '
        'tbpCalendars
        '
        Me.tbpCalendars.Name = "tbpCalendars"
        Me.tbpCalendars.Size = New System.Drawing.Size(586, 665)
        Me.tbpCalendars.Text = "Calendars"
        '
        'tbpCertificates
        '
        Me.tbpCertificates.Name = "tbpCertificates"
        Me.tbpCertificates.Size = New System.Drawing.Size(586, 665)
        Me.tbpCertificates.Text = "Certificates"
        '
        'tbpClientPrefs
        '
        Me.tbpClientPrefs.Name = "tbpClientPrefs"
        Me.tbpClientPrefs.Size = New System.Drawing.Size(586, 665)
        Me.tbpClientPrefs.Text = "Client Details"
        '
        'tbpBackup
        '
        Me.tbpBackup.Name = "tbpBackup"
        Me.tbpBackup.Size = New System.Drawing.Size(586, 665)
        Me.tbpBackup.Text = "Database Backup"
        '
        'tbpDocuments
        '
        Me.tbpDocuments.Name = "tbpDocuments"
        Me.tbpDocuments.Size = New System.Drawing.Size(586, 665)
        Me.tbpDocuments.Text = "Documents"
        '
        'tbpErrorHandling
        '
        Me.tbpErrorHandling.Name = "tbpErrorHandling"
        Me.tbpErrorHandling.Size = New System.Drawing.Size(586, 665)
        Me.tbpErrorHandling.Text = "Error Reporting/Updates"
        '
        'tbpInvoiceOptions
        '
        Me.tbpInvoiceOptions.Name = "tbpInvoiceOptions"
        Me.tbpInvoiceOptions.Size = New System.Drawing.Size(586, 665)
        Me.tbpInvoiceOptions.Text = "Invoices"
        '
        'tbpMailChimp
        '
        Me.tbpMailChimp.Name = "tbpMailChimp"
        Me.tbpMailChimp.Size = New System.Drawing.Size(586, 665)
        Me.tbpMailChimp.Text = "MailChimp"
        '
        'tbpFinExports
        '
        Me.tbpFinExports.Name = "tbpFinExports"
        Me.tbpFinExports.Size = New System.Drawing.Size(586, 665)
        Me.tbpFinExports.Text = "Financial Exports"
        '
        'tbpLive
        '
        Me.tbpLive.Name = "tbpLive"
        Me.tbpLive.Size = New System.Drawing.Size(586, 665)
        Me.tbpLive.Text = "Bp Allied Live"
        '
        'tbpOfflineOnline
        '
        Me.tbpOfflineOnline.Name = "tbpOfflineOnline"
        Me.tbpOfflineOnline.PageVisible = False
        Me.tbpOfflineOnline.Size = New System.Drawing.Size(586, 665)
        Me.tbpOfflineOnline.Text = "Online/Offline"
        '
        'tbpOutlook
        '
        Me.tbpOutlook.Name = "tbpOutlook"
        Me.tbpOutlook.Size = New System.Drawing.Size(586, 665)
        Me.tbpOutlook.Text = "Outlook Options"
        '
        'tbpPractice
        '
        Me.tbpPractice.AutoScroll = True
        Me.tbpPractice.Name = "tbpPractice"
        Me.tbpPractice.Size = New System.Drawing.Size(586, 665)
        Me.tbpPractice.Text = "Practice Information"
        '
        'tbpReminders
        '
        Me.tbpReminders.Name = "tbpReminders"
        Me.tbpReminders.Size = New System.Drawing.Size(586, 665)
        Me.tbpReminders.Text = "Reminders"
        '
        'tbpSecureMessaging
        '
        Me.tbpSecureMessaging.Name = "tbpSecureMessaging"
        Me.tbpSecureMessaging.Size = New System.Drawing.Size(586, 665)
        Me.tbpSecureMessaging.Text = "Secure Messaging"
        '
        'tbpTyro
        '
        Me.tbpTyro.Name = "tbpTyro"
        Me.tbpTyro.Size = New System.Drawing.Size(586, 665)
        Me.tbpTyro.Text = "Tyro Eftpos"
        '
        'tbpUserAdmin
        '
        Me.tbpUserAdmin.Name = "tbpUserAdmin"
        Me.tbpUserAdmin.Size = New System.Drawing.Size(586, 665)
        Me.tbpUserAdmin.Text = "User Administration"
        '
        'tbpSystem
        '
        Me.tbpSystem.Name = "tbpSystem"
        Me.tbpSystem.Size = New System.Drawing.Size(586, 665)
        Me.tbpSystem.Text = "System Options"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'ProviderDetailsBindingSource
        '
        Me.ProviderDetailsBindingSource.DataMember = "ProviderDetails"
        '
        'HealthFundBindingSource
        '
        Me.HealthFundBindingSource.DataMember = "HealthFund"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 14)
        Me.LabelControl11.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(524, 715)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tbcOptions)
        Me.LayoutControl1.Controls.Add(Me.btnApply)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(742, 739)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(638, 715)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(102, 22)
        Me.btnApply.StyleController = Me.LayoutControl1
        Me.btnApply.TabIndex = 2
        Me.btnApply.Text = "&Apply"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(394, 715)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(126, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.OptionsLayoutGroup})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(742, 739)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(392, 713)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(130, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(522, 713)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(114, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnApply
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(636, 713)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 713)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(392, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OptionsLayoutGroup
        '
        Me.OptionsLayoutGroup.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OptionsLayoutGroup.AppearanceGroup.Options.UseFont = True
        Me.OptionsLayoutGroup.CaptionImage = My.Resources.Resources.calendar_16
        Me.OptionsLayoutGroup.CustomizationFormText = "Calendar Options"
        Me.OptionsLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.OptionsLayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.OptionsLayoutGroup.Name = "OptionsLayoutGroup"
        Me.OptionsLayoutGroup.OptionsItemText.TextToControlDistance = 5
        Me.OptionsLayoutGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.OptionsLayoutGroup.Size = New System.Drawing.Size(742, 713)
        Me.OptionsLayoutGroup.Text = "Calendar Options"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tbcOptions
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(728, 675)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'CountriesBindingSource
        '
        Me.CountriesBindingSource.DataMember = "Countries"
        '
        'OptionsErrorProvider
        '
        Me.OptionsErrorProvider.ContainerControl = Me
        '
        'DxValidationProvider1
        '
        Me.DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'OptionsView
        '
        Me.ClientSize = New System.Drawing.Size(742, 739)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "OptionsView"
        Me.Text = "Options"
        CType(Me.tbcOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcOptions.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProviderDetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthFundBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountriesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbcOptions As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbpCalendars As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpUserAdmin As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tbpReminders As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpPractice As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpApptPrefs As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpBackup As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CountriesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProviderDetailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbpErrorHandling As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpInvoiceOptions As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpClientPrefs As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OptionsLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OptionsErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HealthFundBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tbpOutlook As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpOfflineOnline As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpLive As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpDocuments As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpSecureMessaging As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MpSettings1 As MPPresenter.MPSettings
    Friend WithEvents LocationsList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Locations)
    Friend WithEvents tbpMailChimp As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tbpCertificates As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpFinExports As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpTyro As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpSystem As DevExpress.XtraTab.XtraTabPage
End Class
End Namespace
