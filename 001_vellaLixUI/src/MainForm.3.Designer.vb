Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.GettingStartedHyperLinkEdit.Image = My.Resources.Resources.hand_16
        Me.GettingStartedHyperLinkEdit.Name = "GettingStartedHyperLinkEdit"
        Me.GettingStartedHyperLinkEdit.NullText = "Getting started? Click here!"
        Me.GettingStartedHyperLinkEdit.SingleClick = True
        '
        'barbtnitemClientImport
        '
        Me.barbtnitemClientImport.Caption = "Client Import"
        Me.barbtnitemClientImport.Id = 38
        Me.barbtnitemClientImport.ImageOptions.Image = My.Resources.Resources.clients_next_16
        Me.barbtnitemClientImport.Name = "barbtnitemClientImport"
        '
        'barbtnitmGettingStarted
        '
        Me.barbtnitmGettingStarted.Caption = "Getting Started?"
        Me.barbtnitmGettingStarted.Id = 39
        Me.barbtnitmGettingStarted.ImageOptions.LargeImage = My.Resources.Resources.hand_32
        Me.barbtnitmGettingStarted.Name = "barbtnitmGettingStarted"
        Me.barbtnitmGettingStarted.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'barbtnitmPermissions
        '
        Me.barbtnitmPermissions.Caption = "Manage Permissions"
        Me.barbtnitmPermissions.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.barbtnitmPermissions.Id = 40
        Me.barbtnitmPermissions.ImageOptions.Image = My.Resources.Resources.bpa16
        Me.barbtnitmPermissions.ImageOptions.LargeImage = My.Resources.Resources.bpa32
        Me.barbtnitmPermissions.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.barbtnitmPermissions.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.barbtnitmPermissions.Name = "barbtnitmPermissions"
        '
        'SkinRibbonGalleryBarItem1
        '
        Me.SkinRibbonGalleryBarItem1.Caption = "SkinRibbonGalleryBarItem1"
        Me.SkinRibbonGalleryBarItem1.Id = 1
        Me.SkinRibbonGalleryBarItem1.Name = "SkinRibbonGalleryBarItem1"
        '
        'barBtnItmAuditLog
        '
        Me.barBtnItmAuditLog.Caption = "Audit Log"
        Me.barBtnItmAuditLog.Id = 2
        Me.barBtnItmAuditLog.ImageOptions.Image = CType(resources.GetObject("barBtnItmAuditLog.ImageOptions.Image"), System.Drawing.Image)
        Me.barBtnItmAuditLog.ImageOptions.LargeImage = CType(resources.GetObject("barBtnItmAuditLog.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barBtnItmAuditLog.Name = "barBtnItmAuditLog"
        '
        'SystemRibbonPageCategory
        '
        Me.SystemRibbonPageCategory.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SystemRibbonPageCategory.MergeOrder = 100
        Me.SystemRibbonPageCategory.Name = "SystemRibbonPageCategory"
        Me.SystemRibbonPageCategory.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pgeSystem, Me.pgeHelp})
        Me.SystemRibbonPageCategory.Text = "System"
        '
        'pgeSystem
        '
        Me.pgeSystem.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgegrpOptions, Me.pgeSkins, Me.pgegrpDataMaintenance, Me.pgeSync, Me.pgegrpPermissions, Me.pgegrpAuditLog, Me.pgeExit})
        Me.pgeSystem.MergeOrder = 99
        Me.pgeSystem.Name = "pgeSystem"
        Me.pgeSystem.Tag = "NoAssociatedNavGroup"
        Me.pgeSystem.Text = "System"
        '
        'pgegrpOptions
        '
        Me.pgegrpOptions.ItemLinks.Add(Me.barbtnitmOptions)
        Me.pgegrpOptions.Name = "pgegrpOptions"
        Me.pgegrpOptions.ShowCaptionButton = False
        Me.pgegrpOptions.Text = "Options"
        '
        'pgeSkins
        '
        Me.pgeSkins.ItemLinks.Add(Me.SkinRibbonGalleryBarItem1)
        Me.pgeSkins.Name = "pgeSkins"
        Me.pgeSkins.ShowCaptionButton = False
        Me.pgeSkins.Text = "Skin"
        '
        'pgegrpDataMaintenance
        '
        Me.pgegrpDataMaintenance.ItemLinks.Add(Me.barbtnitmDataMaintenance)
        Me.pgegrpDataMaintenance.ItemLinks.Add(Me.barbtnitmMergeClientRecords)
        Me.pgegrpDataMaintenance.ItemLinks.Add(Me.barbtnitmRecreateAppointments)
        Me.pgegrpDataMaintenance.ItemLinks.Add(Me.barbtnitmSyncFiles)
        Me.pgegrpDataMaintenance.Name = "pgegrpDataMaintenance"
        Me.pgegrpDataMaintenance.ShowCaptionButton = False
        Me.pgegrpDataMaintenance.Text = "Data Maintenance"
        '
        'pgeSync
        '
        Me.pgeSync.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgeSync.Name = "pgeSync"
        Me.pgeSync.ShowCaptionButton = False
        Me.pgeSync.Text = "Synchronise"
        '
        'pgegrpPermissions
        '
        Me.pgegrpPermissions.ItemLinks.Add(Me.barbtnitmPermissions)
        Me.pgegrpPermissions.Name = "pgegrpPermissions"
        Me.pgegrpPermissions.Text = "Permissions"
        '
        'pgegrpAuditLog
        '
        Me.pgegrpAuditLog.ItemLinks.Add(Me.barBtnItmAuditLog)
        Me.pgegrpAuditLog.Name = "pgegrpAuditLog"
        Me.pgegrpAuditLog.Text = "Audit"
        '
        'pgeExit
        '
        Me.pgeExit.ItemLinks.Add(Me.barbtnExitApp)
        Me.pgeExit.Name = "pgeExit"
        Me.pgeExit.ShowCaptionButton = False
        Me.pgeExit.Text = "Exit"
        '
        'pgeHelp
        '
        Me.pgeHelp.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgegrpHelp})
        Me.pgeHelp.MergeOrder = 100
        Me.pgeHelp.Name = "pgeHelp"
        Me.pgeHelp.Tag = "NoAssociatedNavGroup"
        Me.pgeHelp.Text = "Help"
        '
        'pgegrpHelp
        '
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmHelp, True)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmGettingStarted, True)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmOnlineHelp, True)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmActivateLicense)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmTestForm)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitemClientImport)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnitmAbout)
        Me.pgegrpHelp.ItemLinks.Add(Me.barbtnExitApp, True)
        Me.pgegrpHelp.Name = "pgegrpHelp"
        Me.pgegrpHelp.Text = "Help"
        '
        'pgeAppointments
        '
        Me.pgeAppointments.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgegrpAppointments, Me.pgegrpClients, Me.pgegrpSyncAppt, Me.pgegrpExitAppt})
        Me.pgeAppointments.MergeOrder = 0
        Me.pgeAppointments.Name = "pgeAppointments"
        Me.pgeAppointments.Tag = "Appointments"
        Me.pgeAppointments.Text = "Appointments"
        '
        'pgegrpAppointments
        '
        Me.pgegrpAppointments.ItemLinks.Add(Me.barbtnitmAppointments, True)
        Me.pgegrpAppointments.ItemLinks.Add(Me.barbtnitmNewAppointment)
        Me.pgegrpAppointments.ItemLinks.Add(Me.barbtnitmReminders)
        Me.pgegrpAppointments.MergeOrder = 0
        Me.pgegrpAppointments.Name = "pgegrpAppointments"
        Me.pgegrpAppointments.Text = "Appointments"
        '
        'pgegrpClients
        '
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmClients)
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmFindClient)
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmNewClient)
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmClientDocument)
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmClientEmail)
        Me.pgegrpClients.ItemLinks.Add(Me.barbtnitmClientPhoneCall)
        Me.pgegrpClients.MergeOrder = 8
        Me.pgegrpClients.Name = "pgegrpClients"
        Me.pgegrpClients.Text = "Clients"
        '
        'pgegrpSyncAppt
        '
        Me.pgegrpSyncAppt.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgegrpSyncAppt.MergeOrder = 3
        Me.pgegrpSyncAppt.Name = "pgegrpSyncAppt"
        Me.pgegrpSyncAppt.ShowCaptionButton = False
        Me.pgegrpSyncAppt.Text = "Synchronise"
        '
        'pgegrpExitAppt
        '
        Me.pgegrpExitAppt.ItemLinks.Add(Me.barbtnExitApp)
        Me.pgegrpExitAppt.MergeOrder = 999
        Me.pgegrpExitAppt.Name = "pgegrpExitAppt"
        Me.pgegrpExitAppt.ShowCaptionButton = False
        Me.pgegrpExitAppt.Text = "Exit"
        '
        'pgeClients
        '
        Me.pgeClients.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgeGroupImportLinkDocs, Me.pgegrpAddClientWindow, Me.pgeSyncClient, Me.pgegrpExitClient})
        Me.pgeClients.MergeOrder = 2
        Me.pgeClients.Name = "pgeClients"
        Me.pgeClients.Tag = "Clients"
        Me.pgeClients.Text = "Clients"
        Me.pgeClients.Visible = False
        '
        'pgeGroupImportLinkDocs
        '
        Me.pgeGroupImportLinkDocs.ItemLinks.Add(Me.barbtnitmClientDocument)
        Me.pgeGroupImportLinkDocs.ItemLinks.Add(Me.barbtnitmClientEmail)
        Me.pgeGroupImportLinkDocs.ItemLinks.Add(Me.barbtnitmClientPhoneCall)
        Me.pgeGroupImportLinkDocs.MergeOrder = 8
        Me.pgeGroupImportLinkDocs.Name = "pgeGroupImportLinkDocs"
        Me.pgeGroupImportLinkDocs.Text = "Import/Link"
        '
        'pgegrpAddClientWindow
        '
        Me.pgegrpAddClientWindow.AllowTextClipping = False
        Me.pgegrpAddClientWindow.ItemLinks.Add(Me.barbtnitmNewClientWindow)
        Me.pgegrpAddClientWindow.MergeOrder = 8
        Me.pgegrpAddClientWindow.Name = "pgegrpAddClientWindow"
        Me.pgegrpAddClientWindow.Text = "New Window"
        '
        'pgeSyncClient
        '
        Me.pgeSyncClient.AllowTextClipping = False
        Me.pgeSyncClient.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgeSyncClient.MergeOrder = 9
        Me.pgeSyncClient.Name = "pgeSyncClient"
        Me.pgeSyncClient.ShowCaptionButton = False
        Me.pgeSyncClient.Text = "Synchronise"
        '
        'pgegrpExitClient
        '
        Me.pgegrpExitClient.ItemLinks.Add(Me.barbtnExitApp)
        Me.pgegrpExitClient.MergeOrder = 10
        Me.pgegrpExitClient.Name = "pgegrpExitClient"
        Me.pgegrpExitClient.ShowCaptionButton = False
        Me.pgegrpExitClient.Text = "Exit"
        '
        'pgeReports
        '
        Me.pgeReports.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgegrpFinancial, Me.pgegrpClientReports, Me.pgegrpReferrals, Me.pgeSyncReports, Me.RibbonPageGroup5})
        Me.pgeReports.MergeOrder = 4
        Me.pgeReports.Name = "pgeReports"
        Me.pgeReports.Tag = "Reports"
        Me.pgeReports.Text = "Reports"
        Me.pgeReports.Visible = False
        '
        'pgegrpFinancial
        '
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmApptNotInvoiced)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmApptSummary)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmPaymentDetails)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmItemSalesReport)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitemDraftInvoices)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmOutstandingBalance)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmOutstandingInvoices)
        Me.pgegrpFinancial.ItemLinks.Add(Me.barbtnitmTransactionSummary)
        Me.pgegrpFinancial.Name = "pgegrpFinancial"
        Me.pgegrpFinancial.Text = "Financial"
        '
        'pgegrpClientReports
        '
        Me.pgegrpClientReports.ItemLinks.Add(Me.barbtnitmFullClientExport)
        Me.pgegrpClientReports.ItemLinks.Add(Me.barbtnitmClientExport)
        Me.pgegrpClientReports.ItemLinks.Add(Me.barbtnitmClientBirthdays)
        Me.pgegrpClientReports.ItemLinks.Add(Me.barbtnitmClientStats)
        Me.pgegrpClientReports.ItemLinks.Add(Me.barbtnItmClientAnalysis)
        Me.pgegrpClientReports.Name = "pgegrpClientReports"
        Me.pgegrpClientReports.Text = "Client Info"
        '
        'pgegrpReferrals
        '
        Me.pgegrpReferrals.AllowTextClipping = False
        Me.pgegrpReferrals.ItemLinks.Add(Me.barbtnitmReferralReport)
        Me.pgegrpReferrals.Name = "pgegrpReferrals"
        Me.pgegrpReferrals.ShowCaptionButton = False
        Me.pgegrpReferrals.Text = "Referrals"
        '
        'pgeSyncReports
        '
        Me.pgeSyncReports.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgeSyncReports.Name = "pgeSyncReports"
        Me.pgeSyncReports.ShowCaptionButton = False
        Me.pgeSyncReports.Text = "Synchronise"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barbtnExitApp)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Exit"
        '
        'pgeLetters
        '
        Me.pgeLetters.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.pgeSyncLetters, Me.RibbonPageGroup15})
        Me.pgeLetters.MergeOrder = 0
        Me.pgeLetters.Name = "pgeLetters"
        Me.pgeLetters.Tag = "Letters"
        Me.pgeLetters.Text = "Letters"
        Me.pgeLetters.Visible = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtnitmLetters)
        Me.RibbonPageGroup8.MergeOrder = 0
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = "Editor"
        '
        'pgeSyncLetters
        '
        Me.pgeSyncLetters.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgeSyncLetters.MergeOrder = 15
        Me.pgeSyncLetters.Name = "pgeSyncLetters"
        Me.pgeSyncLetters.ShowCaptionButton = False
        Me.pgeSyncLetters.Text = "Synchronise"
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.ItemLinks.Add(Me.barbtnExitApp)
        Me.RibbonPageGroup15.MergeOrder = 16
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        Me.RibbonPageGroup15.Text = "Exit"
        '
        'pgeInvoices
        '
        Me.pgeInvoices.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pgeSyncInv, Me.RibbonPageGroup14})
        Me.pgeInvoices.MergeOrder = 8
        Me.pgeInvoices.Name = "pgeInvoices"
        Me.pgeInvoices.Tag = "Invoices"
        Me.pgeInvoices.Text = "Invoices"
        Me.pgeInvoices.Visible = False
        '
        'pgeSyncInv
        '
        Me.pgeSyncInv.ItemLinks.Add(Me.barbtnitmSync)
        Me.pgeSyncInv.MergeOrder = 9
        Me.pgeSyncInv.Name = "pgeSyncInv"
        Me.pgeSyncInv.ShowCaptionButton = False
        Me.pgeSyncInv.Text = "Synchronise"
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.ItemLinks.Add(Me.barbtnExitApp)
        Me.RibbonPageGroup14.MergeOrder = 10
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        Me.RibbonPageGroup14.Text = "Exit"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.statBarLeft)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.statBarLastUpdate1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.baritmLocation)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.SMSBalance)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.statBarNetworkMode)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 460)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1185, 31)
        '
        'navBarGroupControlContainerInvoices
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.navBarGroupControlContainerInvoices, DevExpress.Utils.DefaultBoolean.[Default])
        Me.navBarGroupControlContainerInvoices.Controls.Add(Me.pnlMRUTransactions)
        Me.navBarGroupControlContainerInvoices.Controls.Add(Me.lblRecentTransactions)
        Me.navBarGroupControlContainerInvoices.Name = "navBarGroupControlContainerInvoices"
        Me.navBarGroupControlContainerInvoices.Size = New System.Drawing.Size(206, 242)
        Me.navBarGroupControlContainerInvoices.TabIndex = 2
        '
        'pnlMRUTransactions
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlMRUTransactions, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlMRUTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMRUTransactions.Location = New System.Drawing.Point(0, 19)
        Me.pnlMRUTransactions.Name = "pnlMRUTransactions"
        Me.pnlMRUTransactions.Size = New System.Drawing.Size(206, 223)
        Me.pnlMRUTransactions.TabIndex = 3
        '
        'lblRecentTransactions
        '
        Me.lblRecentTransactions.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRecentTransactions.Appearance.Options.UseFont = True
        Me.lblRecentTransactions.Appearance.Options.UseTextOptions = True
        Me.lblRecentTransactions.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRecentTransactions.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRecentTransactions.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRecentTransactions.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblRecentTransactions.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblRecentTransactions.LineVisible = True
        Me.lblRecentTransactions.Location = New System.Drawing.Point(0, 0)
        Me.lblRecentTransactions.Name = "lblRecentTransactions"
        Me.lblRecentTransactions.Size = New System.Drawing.Size(206, 19)
        Me.lblRecentTransactions.TabIndex = 2
        Me.lblRecentTransactions.Text = "Recent Transactions:"
        '
        'NavBarGroupControlContainer3
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer3, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer3.Controls.Add(Me.RichEditControl1)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(206, 272)
        Me.NavBarGroupControlContainer3.TabIndex = 3
        '
        'RichEditControl1
        '
        Me.RichEditControl1.Appearance.Text.Options.UseTextOptions = True
        Me.RichEditControl1.Appearance.Text.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RichEditControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditControl1.Location = New System.Drawing.Point(0, 0)
        Me.RichEditControl1.MenuManager = Me.RibbonControl1
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Export.Rtf.ExportTheme = True
        Me.RichEditControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.Options.HorizontalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.RichEditControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.ReadOnly = True
        Me.RichEditControl1.Size = New System.Drawing.Size(206, 272)
        Me.RichEditControl1.TabIndex = 0
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Views.SimpleView.Padding = New System.Windows.Forms.Padding(1)
        '
        'SplitterControl1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.SplitterControl1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.SplitterControl1.Location = New System.Drawing.Point(206, 143)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(5, 317)
        Me.SplitterControl1.TabIndex = 6
        Me.SplitterControl1.TabStop = False
        '
        'navbargrpReportsControlContainer
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.navbargrpReportsControlContainer, DevExpress.Utils.DefaultBoolean.[Default])
        Me.navbargrpReportsControlContainer.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.navbargrpReportsControlContainer.Appearance.Options.UseBackColor = True
        Me.navbargrpReportsControlContainer.Controls.Add(Me.treelistReports)
        Me.navbargrpReportsControlContainer.Name = "navbargrpReportsControlContainer"
        Me.navbargrpReportsControlContainer.Size = New System.Drawing.Size(206, 212)
        Me.navbargrpReportsControlContainer.TabIndex = 4
        '
        'treelistReports
        '
        Me.treelistReports.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.treelistcolReports, Me.treelistcolReportInfo})
        Me.treelistReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treelistReports.Location = New System.Drawing.Point(0, 0)
        Me.treelistReports.Name = "treelistReports"
        Me.treelistReports.BeginUnboundLoad()
        Me.treelistReports.AppendNode(New Object() {"Appointments", Nothing}, -1, 21, 21, -1)
        Me.treelistReports.AppendNode(New Object() {"Appointment Summary Report", "AppointmentSummary"}, 0, 25, 25, -1)
        Me.treelistReports.AppendNode(New Object() {"No Future Bookings Summary Report", "NoFutureBookingsSummary"}, 0, 20, 20, -1)
        Me.treelistReports.AppendNode(New Object() {"ATAPS", Nothing}, -1)
        Me.treelistReports.AppendNode(New Object() {"1 - Patients", "ATAPSPatients"}, 3)
        Me.treelistReports.AppendNode(New Object() {"2 - Referrals", "ATAPSReferrals"}, 3)
        Me.treelistReports.AppendNode(New Object() {"3 - Sessions", "ATAPSSessions"}, 3)
        Me.treelistReports.AppendNode(New Object() {"Clients", Nothing}, -1, 31, 31, -1)
        Me.treelistReports.AppendNode(New Object() {"Analysis", "ClientAnalysis"}, 7, 140, 140, -1)
        Me.treelistReports.AppendNode(New Object() {"Birthdays", "ClientBirthdays"}, 7, 33, 33, -1)
        Me.treelistReports.AppendNode(New Object() {"Client Access ManualUpdate Permissions", "ClientAccessManualUpdatePermissions"}, 7, 14, 14, -1)
        Me.treelistReports.AppendNode(New Object() {"Client Access Permissions", "ClientAccessPermissions"}, 7, 187, 187, -1)
        Me.treelistReports.AppendNode(New Object() {"Client Management Report", "ClientManagementReport"}, 7, 140, 140, -1)
        Me.treelistReports.AppendNode(New Object() {"Contact Details Export", "ContactDetailsExport"}, 7, 32, 32, -1)
        Me.treelistReports.AppendNode(New Object() {"Full Client List", "FullClientList"}, 7, 31, 31, -1)
        Me.treelistReports.AppendNode(New Object() {"Statistics", "ClientStats"}, 7, 109, 109, -1)
        Me.treelistReports.AppendNode(New Object() {"Custom Reports", Nothing}, -1, 154, 154, -1)
        Me.treelistReports.AppendNode(New Object() {"Expenses", Nothing}, -1, 91, 91, -1)
        Me.treelistReports.AppendNode(New Object() {"Expenses Master Report", "Expenses"}, 17, 91, 91, -1)
        Me.treelistReports.AppendNode(New Object() {"Exports", Nothing}, -1, 186, 186, -1)
        Me.treelistReports.AppendNode(New Object() {"MYOB Exports", "MYOB"}, 19, 105, 105, -1)
        Me.treelistReports.AppendNode(New Object() {"Xero Exports", "Xero"}, 19, 185, 185, -1)
        Me.treelistReports.AppendNode(New Object() {"Health Identifier (HI) Service", Nothing}, -1, 14, 14, -1)
        Me.treelistReports.AppendNode(New Object() {"HI Service Audit Log", "HIServiceAuditLogReport"}, 22, 14, 14, -1)
        Me.treelistReports.AppendNode(New Object() {"HI Service Error Log", "HIServiceErrorLogReport"}, 22, 14, 14, -1)
        Me.treelistReports.AppendNode(New Object() {"Invoicing", Nothing}, -1, 124, 124, -1)
        Me.treelistReports.AppendNode(New Object() {"Appointments Not Invoiced", "AppointmentsNotInvoiced"}, 25, 23, 23, -1)
        Me.treelistReports.AppendNode(New Object() {"Banking Report", "BankingReport"}, 25, 51, 51, -1)
        Me.treelistReports.AppendNode(New Object() {"Draft Invoices", "DraftInvoices"}, 25, 55, 55, -1)
        Me.treelistReports.AppendNode(New Object() {"Item Sales Report", "ItemSales"}, 25, 149, 149, -1)
        Me.treelistReports.AppendNode(New Object() {"Outstanding Balance Detail", "OutstandingBalance"}, 25, 11, 11, -1)
        Me.treelistReports.AppendNode(New Object() {"Outstanding Balance Summary", "OutstandingBalanceSummary"}, 25, 125, 125, -1)
        Me.treelistReports.AppendNode(New Object() {"Outstanding Invoices", "OutstandingInvoices"}, 25, 56, 56, -1)
        Me.treelistReports.AppendNode(New Object() {"Quote Summary", "QuoteSummary"}, 25, 181, 181, -1)
        Me.treelistReports.AppendNode(New Object() {"Transaction Summary", "TransactionSummary"}, 25, 162, 162, -1)
        Me.treelistReports.AppendNode(New Object() {"Medicare", Nothing}, -1)
        Me.treelistReports.AppendNode(New Object() {"Medicare Auth Groups", "MedicareAuthGroups"}, 35, 40, 40, -1)
        Me.treelistReports.AppendNode(New Object() {"Medicare Claim History", "MedicareClaimReport"}, 35)
        Me.treelistReports.AppendNode(New Object() {"NDIS Report", "NDIS"}, 35, 53, 53, -1)
        Me.treelistReports.AppendNode(New Object() {"Referrals", Nothing}, -1, 66, 66, -1)
        Me.treelistReports.AppendNode(New Object() {"Referral Report", "ReferralReport"}, 39, 67, 67, -1)
        Me.treelistReports.AppendNode(New Object() {"Referrer Revenue", "ReferrerRevenue"}, 39, 137, 137, -1)
        treelistReports.AppendNode(New Object() {"Secure Messaging", Nothing}, -1, 15, 15, -1)
        treelistReports.AppendNode(New Object() {"VelviTia Delivery Report", "MODeliveryReport"}, 42, 185, 185, -1)
        Me.treelistReports.AppendNode(New Object() {"Tasks", Nothing}, -1, 15, 15, -1)
        Me.treelistReports.AppendNode(New Object() {"Tasks - Master Report", "TasksMasterReport"}, 44, 15, 15, -1)
        Me.treelistReports.AppendNode(New Object() {"Tyro", Nothing}, -1, 181, 181, -1)
        Me.treelistReports.AppendNode(New Object() {"Eftpos Reconciliation Detail", "TyroReconcilliationDetail"}, 46, 183, 183, -1)
        Me.treelistReports.AppendNode(New Object() {"Eftpos Reconciliation Summary", "TyroReconcilliationSummary"}, 46, 184, 184, -1)
        Me.treelistReports.AppendNode(New Object() {"HealthPoint Claims", "HealthPointClaims"}, 46, 183, 183, -1)
        Me.treelistReports.EndUnboundLoad()
        Me.treelistReports.OptionsBehavior.Editable = False
        Me.treelistReports.OptionsBehavior.EnableFiltering = True
        Me.treelistReports.OptionsBehavior.ExpandNodesOnFiltering = True
        Me.treelistReports.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Extended
        Me.treelistReports.OptionsFind.AllowFindPanel = True
        Me.treelistReports.OptionsFind.AlwaysVisible = True
        Me.treelistReports.OptionsFind.FindNullPrompt = "Search..."
        Me.treelistReports.OptionsFind.ShowClearButton = False
        Me.treelistReports.OptionsFind.ShowCloseButton = False
        Me.treelistReports.OptionsFind.ShowFindButton = False
        Me.treelistReports.OptionsView.ShowBandsMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.treelistReports.OptionsView.ShowColumns = False
        Me.treelistReports.OptionsView.ShowFilterPanelMode = DevExpress.XtraTreeList.ShowFilterPanelMode.Never
        Me.treelistReports.OptionsView.ShowHorzLines = False
        Me.treelistReports.OptionsView.ShowIndicator = False
        Me.treelistReports.OptionsView.ShowVertLines = False
        Me.treelistReports.SelectImageList = Me.sharedImageColl16
        Me.treelistReports.Size = New System.Drawing.Size(206, 212)
        Me.treelistReports.StateImageList = Me.sharedImageColl16
        Me.treelistReports.TabIndex = 0
        '
        'treelistcolReports
        '
        Me.treelistcolReports.Caption = "Reports"
        Me.treelistcolReports.FieldName = "Reports"
        Me.treelistcolReports.MinWidth = 120
        Me.treelistcolReports.Name = "treelistcolReports"
        Me.treelistcolReports.OptionsColumn.AllowMoveToCustomizationForm = False
        Me.treelistcolReports.OptionsColumn.ShowInCustomizationForm = False
        Me.treelistcolReports.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.treelistcolReports.Visible = True
        Me.treelistcolReports.VisibleIndex = 0
        Me.treelistcolReports.Width = 85
        '
        'treelistcolReportInfo
        '
        Me.treelistcolReportInfo.Caption = "ReportInfo"
        Me.treelistcolReportInfo.FieldName = "ReportInfo"
        Me.treelistcolReportInfo.Name = "treelistcolReportInfo"
        '
        'sharedImageColl16
        '
        Me.sharedImageColl16.ImageSource.ImageStream = CType(resources.GetObject("sharedImageColl16.ImageSource.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.accounting_16, "accounting_16", GetType(My.Resources.Resources), 0)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(0, "accounting_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.add_16, "add_16", GetType(My.Resources.Resources), 1)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(1, "add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.administrator_add_16, "administrator_add_16", GetType(My.Resources.Resources), 2)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(2, "administrator_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.administrator_clock_16, "administrator_clock_16", GetType(My.Resources.Resources), 3)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(3, "administrator_clock_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.administrator_next_16, "administrator_next_16", GetType(My.Resources.Resources), 4)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(4, "administrator_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.Alert_16, "Alert_16", GetType(My.Resources.Resources), 5)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(5, "Alert_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.arrow_bi_16, "arrow_bi_16", GetType(My.Resources.Resources), 6)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(6, "arrow_bi_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.arrow_bi_reload_16, "arrow_bi_reload_16", GetType(My.Resources.Resources), 7)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(7, "arrow_bi_reload_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.attach_next_16, "attach_next_16", GetType(My.Resources.Resources), 8)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(8, "attach_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.backup_server_16, "backup_server_16", GetType(My.Resources.Resources), 9)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(9, "backup_server_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.Backup16, "Backup16", GetType(My.Resources.Resources), 10)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(10, "Backup16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.balance_info_16, "balance_info_16", GetType(My.Resources.Resources), 11)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(11, "balance_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.band_aid_16, "band_aid_16", GetType(My.Resources.Resources), 12)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(12, "band_aid_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.black_folder_16, "black_folder_16", GetType(My.Resources.Resources), 13)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(13, "black_folder_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.BulkEdit_16, "BulkEdit_16", GetType(My.Resources.Resources), 14)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(14, "BulkEdit_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.cabinet_16, "cabinet_16", GetType(My.Resources.Resources), 15)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(15, "cabinet_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.cabinet_config_16, "cabinet_config_16", GetType(My.Resources.Resources), 16)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(16, "cabinet_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calculator_config_16, "calculator_config_16", GetType(My.Resources.Resources), 17)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(17, "calculator_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_16, "calendar_16", GetType(My.Resources.Resources), 18)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(18, "calendar_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_day16, "calendar_day16", GetType(My.Resources.Resources), 19)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(19, "calendar_day16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_fav_16, "calendar_fav_16", GetType(My.Resources.Resources), 20)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(20, "calendar_fav_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_month_16, "calendar_month_16", GetType(My.Resources.Resources), 21)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(21, "calendar_month_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_month_add_16, "calendar_month_add_16", GetType(My.Resources.Resources), 22)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(22, "calendar_month_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_month_cancel_16, "calendar_month_cancel_16", GetType(My.Resources.Resources), 23)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(23, "calendar_month_cancel_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_month_write_16, "calendar_month_write_16", GetType(My.Resources.Resources), 24)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(24, "calendar_month_write_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_month16, "calendar_month16", GetType(My.Resources.Resources), 25)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(25, "calendar_month16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_reload_16, "calendar_reload_16", GetType(My.Resources.Resources), 26)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(26, "calendar_reload_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_search_16, "calendar_search_16", GetType(My.Resources.Resources), 27)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(27, "calendar_search_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_week16, "calendar_week16", GetType(My.Resources.Resources), 28)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(28, "calendar_week16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.calendar_workweek16, "calendar_workweek16", GetType(My.Resources.Resources), 29)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(29, "calendar_workweek16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.cancel_16, "cancel_16", GetType(My.Resources.Resources), 30)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(30, "cancel_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_16, "clients_16", GetType(My.Resources.Resources), 31)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(31, "clients_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_down_16, "clients_down_16", GetType(My.Resources.Resources), 32)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(32, "clients_down_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_fav_16, "clients_fav_16", GetType(My.Resources.Resources), 33)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(33, "clients_fav_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_next_16, "clients_next_16", GetType(My.Resources.Resources), 34)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(34, "clients_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_reload_16, "clients_reload_16", GetType(My.Resources.Resources), 35)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(35, "clients_reload_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_save_16, "clients_save_16", GetType(My.Resources.Resources), 36)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(36, "clients_save_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.clients_search_16, "clients_search_16", GetType(My.Resources.Resources), 37)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(37, "clients_search_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.close_16, "close_16", GetType(My.Resources.Resources), 38)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(38, "close_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.commutator_info_16, "commutator_info_16", GetType(My.Resources.Resources), 39)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(39, "commutator_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.conciliation_16, "conciliation_16", GetType(My.Resources.Resources), 40)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(40, "conciliation_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.copy_16, "copy_16", GetType(My.Resources.Resources), 41)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(41, "copy_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.copy_16d, "copy_16d", GetType(My.Resources.Resources), 42)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(42, "copy_16d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.copy_next_16, "copy_next_16", GetType(My.Resources.Resources), 43)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(43, "copy_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.copy_write_16, "copy_write_16", GetType(My.Resources.Resources), 44)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(44, "copy_write_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.credit_add_16, "credit_add_16", GetType(My.Resources.Resources), 45)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(45, "credit_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.currency_dollar16, "currency_dollar16", GetType(My.Resources.Resources), 46)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(46, "currency_dollar16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.cut16, "cut16", GetType(My.Resources.Resources), 47)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(47, "cut16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.cut16_d, "cut16_d", GetType(My.Resources.Resources), 48)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(48, "cut16_d")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.delete_16, "delete_16", GetType(My.Resources.Resources), 49)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(49, "delete_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.Delete16, "Delete16", GetType(My.Resources.Resources), 50)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(50, "Delete16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.deposit_16, "deposit_16", GetType(My.Resources.Resources), 51)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(51, "deposit_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.diskette_16, "diskette_16", GetType(My.Resources.Resources), 52)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(52, "diskette_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.Doctor16, "Doctor16", GetType(My.Resources.Resources), 53)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(53, "Doctor16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_16, "document_16", GetType(My.Resources.Resources), 54)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(54, "document_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_add_16, "document_add_16", GetType(My.Resources.Resources), 55)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(55, "document_add_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_clock_16, "document_clock_16", GetType(My.Resources.Resources), 56)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(56, "document_clock_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_config_16, "document_config_16", GetType(My.Resources.Resources), 57)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(57, "document_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_reload_16, "document_reload_16", GetType(My.Resources.Resources), 58)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(58, "document_reload_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.document_write_16, "document_write_16", GetType(My.Resources.Resources), 59)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(59, "document_write_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.documentAdd_16, "documentAdd_16", GetType(My.Resources.Resources), 60)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(60, "documentAdd_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.documents_16, "documents_16", GetType(My.Resources.Resources), 61)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(61, "documents_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.door_close_16, "door_close_16", GetType(My.Resources.Resources), 62)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(62, "door_close_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.down_16, "down_16", GetType(My.Resources.Resources), 63)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(63, "down_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.edit_accounts16, "edit_accounts16", GetType(My.Resources.Resources), 64)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(64, "edit_accounts16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.excel16, "excel16", GetType(My.Resources.Resources), 65)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(65, "excel16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.execute_16, "execute_16", GetType(My.Resources.Resources), 66)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(66, "execute_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.execute_info_16, "execute_info_16", GetType(My.Resources.Resources), 67)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(67, "execute_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.files_16, "files_16", GetType(My.Resources.Resources), 68)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(68, "files_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.files_save_16, "files_save_16", GetType(My.Resources.Resources), 69)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(69, "files_save_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.fix_16, "fix_16", GetType(My.Resources.Resources), 70)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(70, "fix_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.fix_config_16, "fix_config_16", GetType(My.Resources.Resources), 71)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(71, "fix_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.floppy_disk_save_16, "floppy_disk_save_16", GetType(My.Resources.Resources), 72)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(72, "floppy_disk_save_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.folder_next_16, "folder_next_16", GetType(My.Resources.Resources), 73)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(73, "folder_next_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.ftp_site_config_16, "ftp_site_config_16", GetType(My.Resources.Resources), 74)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(74, "ftp_site_config_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.gear_16, "gear_16", GetType(My.Resources.Resources), 75)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(75, "gear_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.group_info_16, "group_info_16", GetType(My.Resources.Resources), 76)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(76, "group_info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.hand_16, "hand_16", GetType(My.Resources.Resources), 77)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(77, "hand_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.help_16, "help_16", GetType(My.Resources.Resources), 78)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(78, "help_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.history_16, "history_16", GetType(My.Resources.Resources), 79)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(79, "history_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.holiday_16x16, "holiday_16x16", GetType(My.Resources.Resources), 80)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(80, "holiday_16x16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.home_16, "home_16", GetType(My.Resources.Resources), 81)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(81, "home_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.Import_Word16, "Import_Word16", GetType(My.Resources.Resources), 82)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(82, "Import_Word16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.import16, "import16", GetType(My.Resources.Resources), 83)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(83, "import16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.indent_decrease, "indent_decrease", GetType(My.Resources.Resources), 84)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(84, "indent_decrease")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.indent_increase, "indent_increase", GetType(My.Resources.Resources), 85)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(85, "indent_increase")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.info_16, "info_16", GetType(My.Resources.Resources), 86)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(86, "info_16")
        Me.sharedImageColl16.ImageSource.InsertImage(My.Resources.Resources.invoice_16, "invoice_16", GetType(My.Resources.Resources), 87)
        Me.sharedImageColl16.ImageSource.Images.SetKeyName(87, "invoice_16")
    End Sub

End Class
End Namespace
