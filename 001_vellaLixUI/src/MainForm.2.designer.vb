Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.barbtnitmReports.LargeGlyphHot = My.Resources.Resources.spread_sheet_32h
        Me.barbtnitmReports.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmReports.Name = "barbtnitmReports"
        '
        'barbtnitmSync
        '
        Me.barbtnitmSync.Caption = "Sync All"
        Me.barbtnitmSync.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmSync.Id = 96
        Me.barbtnitmSync.ImageOptions.Image = My.Resources.Resources.reload_16
        Me.barbtnitmSync.ImageOptions.LargeImage = My.Resources.Resources.reload_32
        Me.barbtnitmSync.LargeGlyphHot = My.Resources.Resources.reload_32_hot
        Me.barbtnitmSync.LargeWidth = 60
        Me.barbtnitmSync.Name = "barbtnitmSync"
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem9.Text = "Synchronise all data with the Server"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Synchronises all database tables with the MelreLio Server database"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.barbtnitmSync.SuperTip = SuperToolTip9
        '
        'barbtnitmOptions
        '
        Me.barbtnitmOptions.Caption = "Options"
        Me.barbtnitmOptions.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmOptions.Description = "Manage MelreLio options & Users, who can see your calendar and more."
        Me.barbtnitmOptions.Id = 35
        Me.barbtnitmOptions.ImageOptions.Image = My.Resources.Resources.gear_16
        Me.barbtnitmOptions.ImageOptions.LargeImage = My.Resources.Resources.gear_32
        Me.barbtnitmOptions.LargeGlyphHot = My.Resources.Resources.gear_32h
        Me.barbtnitmOptions.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmOptions.Name = "barbtnitmOptions"
        '
        'barbtnitmDataMaintenance
        '
        Me.barbtnitmDataMaintenance.Caption = "Data Maintenance"
        Me.barbtnitmDataMaintenance.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmDataMaintenance.Description = "Manage dropdown lists such as Medications, Postcodes and many more"
        Me.barbtnitmDataMaintenance.Id = 101
        Me.barbtnitmDataMaintenance.ImageOptions.Image = My.Resources.Resources.ftp_site_config_16
        Me.barbtnitmDataMaintenance.ImageOptions.LargeImage = My.Resources.Resources.ftp_site_config_32
        Me.barbtnitmDataMaintenance.LargeGlyphHot = My.Resources.Resources.ftp_site_config_321
        Me.barbtnitmDataMaintenance.Name = "barbtnitmDataMaintenance"
        '
        'barbtnitmHelp
        '
        Me.barbtnitmHelp.Caption = "Help"
        Me.barbtnitmHelp.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmHelp.Description = "Open the MelreLio Help file."
        Me.barbtnitmHelp.Id = 67
        Me.barbtnitmHelp.ImageOptions.Image = My.Resources.Resources.help_16
        Me.barbtnitmHelp.ImageOptions.LargeImage = My.Resources.Resources.help_32
        Me.barbtnitmHelp.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.barbtnitmHelp.LargeGlyphHot = My.Resources.Resources.help_32h
        Me.barbtnitmHelp.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmHelp.Name = "barbtnitmHelp"
        '
        'barbtnExitApp
        '
        Me.barbtnExitApp.Caption = "Exit"
        Me.barbtnExitApp.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnExitApp.Description = "Exit MelreLio."
        Me.barbtnExitApp.Id = 36
        Me.barbtnExitApp.ImageOptions.Image = My.Resources.Resources.door_close_16
        Me.barbtnExitApp.ImageOptions.LargeImage = My.Resources.Resources.door_close_32
        Me.barbtnExitApp.LargeGlyphHot = My.Resources.Resources.door_close_32h
        Me.barbtnExitApp.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnExitApp.Name = "barbtnExitApp"
        '
        'statBarLeft
        '
        Me.statBarLeft.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.statBarLeft.Caption = "Ready..."
        Me.statBarLeft.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.statBarLeft.Id = 20
        Me.statBarLeft.Name = "statBarLeft"
        Me.statBarLeft.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'baritmLocation
        '
        Me.baritmLocation.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmLocation.Edit = Me.LocationLookupEdit
        Me.baritmLocation.EditValue = 0
        Me.baritmLocation.EditWidth = 150
        Me.baritmLocation.Id = 66
        Me.baritmLocation.Name = "baritmLocation"
        ToolTipTitleItem12.Appearance.Options.UseImage = True
        ToolTipTitleItem12.Text = "Location"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Current default location. Used in creating appointments"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.baritmLocation.SuperTip = SuperToolTip12
        Me.baritmLocation.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        '
        'LocationLookupEdit
        '
        Me.LocationLookupEdit.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LocationLookupEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LocationLookupEdit.Appearance.Options.UseBackColor = True
        Me.LocationLookupEdit.Appearance.Options.UseFont = True
        Me.LocationLookupEdit.Appearance.Options.UseTextOptions = True
        Me.LocationLookupEdit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LocationLookupEdit.AutoHeight = False
        Me.LocationLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Name2")})
        Me.LocationLookupEdit.Name = "LocationLookupEdit"
        Me.LocationLookupEdit.NullText = ""
        '
        'SMSBalance
        '
        Me.SMSBalance.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.SMSBalance.Edit = Me.btnRefreshSMSBalance
        Me.SMSBalance.EditValue = "SMS Balance - x"
        Me.SMSBalance.EditWidth = 150
        Me.SMSBalance.Id = 85
        Me.SMSBalance.Name = "SMSBalance"
        '
        'btnRefreshSMSBalance
        '
        Me.btnRefreshSMSBalance.AutoHeight = False
        ToolTipTitleItem13.Appearance.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem13.Appearance.Options.UseImage = True
        ToolTipTitleItem13.Image = My.Resources.Resources.reload_16
        ToolTipTitleItem13.Text = "Refresh SMS Balance"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to connect to your SMS Provider and update your remaining balance"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnRefreshSMSBalance.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("btnRefreshSMSBalance.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject12, "", Nothing, SuperToolTip13, True)})
        Me.btnRefreshSMSBalance.Name = "btnRefreshSMSBalance"
        Me.btnRefreshSMSBalance.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'barbtnitmSyncDBNow
        '
        Me.barbtnitmSyncDBNow.Caption = "Sync Database Now"
        Me.barbtnitmSyncDBNow.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmSyncDBNow.Id = 104
        Me.barbtnitmSyncDBNow.Name = "barbtnitmSyncDBNow"
        Me.barbtnitmSyncDBNow.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        '
        'barbtnitmExit
        '
        Me.barbtnitmExit.Caption = "E&xit"
        Me.barbtnitmExit.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmExit.Id = 6
        Me.barbtnitmExit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys))
        Me.barbtnitmExit.Name = "barbtnitmExit"
        '
        'statusBarRight
        '
        Me.statusBarRight.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.statusBarRight.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.statusBarRight.Id = 21
        Me.statusBarRight.Name = "statusBarRight"
        Me.statusBarRight.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barbtnUsers
        '
        Me.barbtnUsers.Caption = "Users"
        Me.barbtnUsers.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnUsers.Id = 23
        Me.barbtnUsers.Name = "barbtnUsers"
        '
        'baritmView
        '
        Me.baritmView.Caption = "&View"
        Me.baritmView.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmView.Id = 24
        Me.baritmView.Name = "baritmView"
        '
        'barbtnWeekCal
        '
        Me.barbtnWeekCal.Caption = "Week"
        Me.barbtnWeekCal.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnWeekCal.Id = 30
        Me.barbtnWeekCal.Name = "barbtnWeekCal"
        Me.barbtnWeekCal.Tag = 2
        '
        'barbtnMonthCal
        '
        Me.barbtnMonthCal.Caption = "Month"
        Me.barbtnMonthCal.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnMonthCal.Id = 31
        Me.barbtnMonthCal.Name = "barbtnMonthCal"
        Me.barbtnMonthCal.Tag = 3
        '
        'barbtnitmToday
        '
        Me.barbtnitmToday.Caption = "Today"
        Me.barbtnitmToday.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmToday.Id = 37
        Me.barbtnitmToday.Name = "barbtnitmToday"
        '
        'barbtnitmDay
        '
        Me.barbtnitmDay.Caption = "Day"
        Me.barbtnitmDay.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmDay.Id = 40
        Me.barbtnitmDay.Name = "barbtnitmDay"
        '
        'barbtnitmWorkWeek
        '
        Me.barbtnitmWorkWeek.Caption = "Work Week"
        Me.barbtnitmWorkWeek.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmWorkWeek.Id = 41
        Me.barbtnitmWorkWeek.Name = "barbtnitmWorkWeek"
        '
        'barbtnitmWeek
        '
        Me.barbtnitmWeek.Caption = "Week"
        Me.barbtnitmWeek.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmWeek.Id = 42
        Me.barbtnitmWeek.Name = "barbtnitmWeek"
        '
        'barbtnitmMonth
        '
        Me.barbtnitmMonth.Caption = "Month"
        Me.barbtnitmMonth.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmMonth.Id = 43
        Me.barbtnitmMonth.Name = "barbtnitmMonth"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "New"
        Me.BarSubItem8.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.BarSubItem8.Id = 47
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmMenuNewAppointment), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmMenuNewPatient)})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'barbtnitmMenuNewAppointment
        '
        Me.barbtnitmMenuNewAppointment.Caption = "Appointment"
        Me.barbtnitmMenuNewAppointment.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmMenuNewAppointment.Id = 48
        Me.barbtnitmMenuNewAppointment.Name = "barbtnitmMenuNewAppointment"
        '
        'barbtnitmMenuNewPatient
        '
        Me.barbtnitmMenuNewPatient.Caption = "Client"
        Me.barbtnitmMenuNewPatient.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmMenuNewPatient.Id = 49
        Me.barbtnitmMenuNewPatient.Name = "barbtnitmMenuNewPatient"
        '
        'barbtnitmTemplates
        '
        Me.barbtnitmTemplates.Caption = "Templates"
        Me.barbtnitmTemplates.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmTemplates.Id = 52
        Me.barbtnitmTemplates.Name = "barbtnitmTemplates"
        '
        'baritmTemplateEditor
        '
        Me.baritmTemplateEditor.Caption = "Template Editor"
        Me.baritmTemplateEditor.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmTemplateEditor.Id = 78
        Me.baritmTemplateEditor.Name = "baritmTemplateEditor"
        '
        'baritmSyncEverything
        '
        Me.baritmSyncEverything.Caption = "Sync Everything"
        Me.baritmSyncEverything.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmSyncEverything.Id = 93
        Me.baritmSyncEverything.Name = "baritmSyncEverything"
        '
        'DefaultToolTipController1
        '
        Me.DefaultToolTipController1.DefaultController.AutoPopDelay = 10000
        '
        'NavBarGroupControlContainer1
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer1, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer1.Controls.Add(Me.DateNavigator1)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(206, 242)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'DateNavigator1
        '
        Me.DateNavigator1.AllowAnimatedContentChange = True
        Me.DateNavigator1.BoldAppointmentDates = False
        Me.DateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateNavigator1.CellPadding = New System.Windows.Forms.Padding(2)
        Me.DateNavigator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateNavigator1.DateTime = New Date(2011, 10, 21, 0, 0, 0, 0)
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateNavigator1.EditValue = New Date(2011, 10, 21, 0, 0, 0, 0)
        Me.DateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.Padding = New System.Windows.Forms.Padding(0)
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(206, 242)
        Me.DateNavigator1.TabIndex = 1
        '
        'NavBarGroupControlContainer2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.NavBarGroupControlContainer2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.NavBarGroupControlContainer2.Controls.Add(Me.tbpClientNav)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(206, 242)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'tbpClientNav
        '
        Me.tbpClientNav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbpClientNav.Location = New System.Drawing.Point(0, 0)
        Me.tbpClientNav.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.tbpClientNav.Name = "tbpClientNav"
        Me.tbpClientNav.SelectedTabPage = Me.tbpClientMRU
        Me.tbpClientNav.Size = New System.Drawing.Size(206, 242)
        Me.tbpClientNav.TabIndex = 3
        Me.tbpClientNav.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbpClientMRU, Me.tbpPrevAppt})
        '
        'tbpClientMRU
        '
        Me.tbpClientMRU.Controls.Add(Me.pnlMRUClients)
        Me.tbpClientMRU.Name = "tbpClientMRU"
        Me.tbpClientMRU.Size = New System.Drawing.Size(200, 214)
        Me.tbpClientMRU.Text = "Recently Viewed"
        '
        'pnlMRUClients
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.pnlMRUClients, DevExpress.Utils.DefaultBoolean.[Default])
        Me.pnlMRUClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMRUClients.Location = New System.Drawing.Point(0, 0)
        Me.pnlMRUClients.Name = "pnlMRUClients"
        Me.pnlMRUClients.Size = New System.Drawing.Size(200, 214)
        Me.pnlMRUClients.TabIndex = 2
        '
        'tbpPrevAppt
        '
        Me.tbpPrevAppt.Controls.Add(Me.grdClientAppt)
        Me.tbpPrevAppt.Name = "tbpPrevAppt"
        Me.tbpPrevAppt.Size = New System.Drawing.Size(200, 214)
        Me.tbpPrevAppt.Text = "Prev. Appt."
        Me.tbpPrevAppt.Tooltip = "Previous Appointments for the currently selected Client"
        '
        'grdClientAppt
        '
        Me.grdClientAppt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdClientAppt.Location = New System.Drawing.Point(0, 0)
        Me.grdClientAppt.MainView = Me.gvClientAppts
        Me.grdClientAppt.MenuManager = Me.RibbonControl1
        Me.grdClientAppt.Name = "grdClientAppt"
        Me.grdClientAppt.Size = New System.Drawing.Size(200, 214)
        Me.grdClientAppt.TabIndex = 0
        Me.grdClientAppt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientAppts})
        '
        'gvClientAppts
        '
        Me.gvClientAppts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID, Me.colAppointmentGUID, Me.colApptDate, Me.colConsultType, Me.colCancelled})
        GridFormatRule7.ApplyToRow = True
        GridFormatRule7.Column = Me.colCancelled
        GridFormatRule7.Name = "Format0"
        FormatConditionRuleValue7.PredefinedName = "Red Fill, Red Text"
        FormatConditionRuleValue7.Value1 = True
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.ApplyToRow = True
        GridFormatRule8.Column = Me.colApptDate
        GridFormatRule8.Name = "Format1"
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue8.PredefinedName = "Green Fill, Green Text"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.ApplyToRow = True
        GridFormatRule9.Column = Me.colApptDate
        GridFormatRule9.Name = "Format2"
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Between
        FormatConditionRuleValue9.PredefinedName = "Green Bold Text"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.ApplyToRow = True
        GridFormatRule10.Column = Me.colApptDate
        GridFormatRule10.Name = "Format3"
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue10.PredefinedName = "Yellow Fill, Yellow Text"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        Me.gvClientAppts.FormatRules.Add(GridFormatRule7)
        Me.gvClientAppts.FormatRules.Add(GridFormatRule8)
        Me.gvClientAppts.FormatRules.Add(GridFormatRule9)
        Me.gvClientAppts.FormatRules.Add(GridFormatRule10)
        Me.gvClientAppts.GridControl = Me.grdClientAppt
        Me.gvClientAppts.Name = "gvClientAppts"
        Me.gvClientAppts.OptionsBehavior.Editable = False
        Me.gvClientAppts.OptionsCustomization.AllowColumnMoving = False
        Me.gvClientAppts.OptionsCustomization.AllowFilter = False
        Me.gvClientAppts.OptionsCustomization.AllowGroup = False
        Me.gvClientAppts.OptionsDetail.EnableMasterViewMode = False
        Me.gvClientAppts.OptionsFilter.AllowColumnMRUFilterList = False
        Me.gvClientAppts.OptionsFilter.AllowMRUFilterList = False
        Me.gvClientAppts.OptionsMenu.EnableColumnMenu = False
        Me.gvClientAppts.OptionsSelection.MultiSelect = True
        Me.gvClientAppts.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.gvClientAppts.OptionsSelection.UseIndicatorForSelection = False
        Me.gvClientAppts.OptionsView.ShowColumnHeaders = False
        Me.gvClientAppts.OptionsView.ShowDetailButtons = False
        Me.gvClientAppts.OptionsView.ShowGroupPanel = False
        Me.gvClientAppts.OptionsView.ShowIndicator = False
        Me.gvClientAppts.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colApptDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "ClientGUID"
        Me.colClientGUID.FieldName = "Client.ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        '
        'colAppointmentGUID
        '
        Me.colAppointmentGUID.Caption = "AppointmentGUID"
        Me.colAppointmentGUID.FieldName = "AppointmentGUID"
        Me.colAppointmentGUID.Name = "colAppointmentGUID"
        '
        'colConsultType
        '
        Me.colConsultType.Caption = "Consultation Type"
        Me.colConsultType.FieldName = "ConsultationType"
        Me.colConsultType.Name = "colConsultType"
        Me.colConsultType.Visible = True
        Me.colConsultType.VisibleIndex = 1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.pmAppMain
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ApplicationCaption = "MelreLio"
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Appointments", New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")), New DevExpress.XtraBars.BarManagerCategory("Reports", New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")), New DevExpress.XtraBars.BarManagerCategory("Main", New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e"))})
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Images = Me.imageCollectionPins
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.barbtnitmExit, Me.baritmSystem, Me.baritmWindows, Me.MDIForms, Me.baritmHelp, Me.barbtnitmSendScreenshot, Me.barbtnitmOnlineHelp, Me.barbtnitmAbout, Me.barbtnitmHelpSmall, Me.barbtnmnuOptions, Me.statBarLeft, Me.statusBarRight, Me.barbtnUsers, Me.baritmView, Me.barbtnWeekCal, Me.barbtnMonthCal, Me.barbtnitmAppointments, Me.barbtnitmClients, Me.barbtnitmOptions, Me.barbtnExitApp, Me.barbtnitmToday, Me.barbtnitmDay, Me.barbtnitmWorkWeek, Me.barbtnitmWeek, Me.barbtnitmMonth, Me.BarSubItem8, Me.barbtnitmMenuNewAppointment, Me.barbtnitmMenuNewPatient, Me.barbtnitmReports, Me.barbtnitmReminders, Me.barbtnitmTemplates, Me.barbtnitmMaintenance, Me.barbtnitmTestForm, Me.barbtnitmClientBirthdays, Me.barbtnitmClientExport, Me.baritmReports, Me.baritmFile, Me.barbtnitmExitSmall, Me.baritmLocation, Me.barbtnitmHelp, Me.barbtnitmTransactionSummary, Me.barbtnitmNewClient, Me.barbtnitmNewAppointment, Me.barbtnitmRemindersSmall, Me.barbtnitmPaymentDetails, Me.barbtnitmSetupWizard, Me.baritmLetters, Me.baritmLetterEditor, Me.baritmTemplateEditor, Me.barbtnitmLetters, Me.SMSBalance, Me.barbtnitmFullClientExport, Me.barbtnitmMergeClientRecords, Me.baritmSyncEverything, Me.barbtnItmResetTransactions, Me.barbtnitmSync, Me.barbtnitmReferralReport, Me.barbtnitmFindClient, Me.barbtnitmSyncFiles, Me.barbtnitmDataMaintenance, Me.barbtnitmInvoices, Me.baredtitmSuggestions, Me.barbtnitmSyncDBNow, Me.barbtnitmActivateLicense, Me.barbtnitmRecreateAppointments, Me.baredtitmRemoteSupport, Me.barbtnitmApptNotInvoiced, Me.barbtnitmApptSummary, Me.barbtnitmClientDocument, Me.barbtnitmClientEmail, Me.barbtnitmClientPhoneCall, Me.barbtnitmItemSalesReport, Me.barbtnitemDraftInvoices, Me.barbtnitmOutstandingBalance, Me.barbtnitmOutstandingInvoices, Me.barbtnitmClientStats, Me.barbtnitmNewClientWindow, Me.barbtnItmClientAnalysis, Me.baredtitmCheckForUpdates, Me.statBarNetworkMode, Me.statBarLastUpdate1, Me.baredtitmGettingStarted, Me.barbtnitemClientImport, Me.barbtnitmGettingStarted, Me.barbtnitmPermissions, Me.SkinRibbonGalleryBarItem1, Me.barBtnItmAuditLog})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 1
        Me.RibbonControl1.MdiMergeStyle = DevExpress.XtraBars.Ribbon.RibbonMdiMergeStyle.OnlyWhenMaximized
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.SystemRibbonPageCategory})
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.baredtitmGettingStarted)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.baredtitmCheckForUpdates)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.baredtitmSuggestions)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.baredtitmRemoteSupport)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.barbtnitmHelpSmall)
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pgeAppointments, Me.pgeClients, Me.pgeReports, Me.pgeLetters, Me.pgeInvoices})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmAppointments)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmNewAppointment)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmFindClient)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmClients)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmNewClient)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.barbtnitmReminders)
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LocationLookupEdit, Me.btnRefreshSMSBalance, Me.SuggestionsHyperLinkEdit1, Me.RemoteSupportHyperlink, Me.CheckForUpdatesHyperlink, Me.txtNetworkMode, Me.txtLastUpdate, Me.GettingStartedHyperLinkEdit})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1185, 143)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'pmAppMain
        '
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmAppointments)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmClients)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmInvoices)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmLetters)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmReminders)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmDataMaintenance)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmOptions)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnitmHelp)
        Me.pmAppMain.ItemLinks.Add(Me.barbtnExitApp)
        Me.pmAppMain.Name = "pmAppMain"
        Me.pmAppMain.Ribbon = Me.RibbonControl1
        '
        'imageCollectionPins
        '
        Me.imageCollectionPins.ImageSize = New System.Drawing.Size(15, 15)
        Me.imageCollectionPins.ImageStream = CType(resources.GetObject("imageCollectionPins.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollectionPins.Images.SetKeyName(2, "ajax-loader.gif")
        '
        'barbtnitmApptNotInvoiced
        '
        Me.barbtnitmApptNotInvoiced.Caption = "Appointments Not Invoiced"
        Me.barbtnitmApptNotInvoiced.Id = 5
        Me.barbtnitmApptNotInvoiced.ImageOptions.Image = My.Resources.Resources.calendar_month_cancel_16
        Me.barbtnitmApptNotInvoiced.ImageOptions.LargeImage = My.Resources.Resources.calendar_month_cancel_32
        Me.barbtnitmApptNotInvoiced.Name = "barbtnitmApptNotInvoiced"
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.calendar_month_cancel_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.calendar_month_cancel_16
        ToolTipTitleItem1.Text = "Appointments not Invoiced"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Appointments that have no associated Invoice."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.barbtnitmApptNotInvoiced.SuperTip = SuperToolTip1
        '
        'barbtnitmApptSummary
        '
        Me.barbtnitmApptSummary.Caption = "Appointment Summary"
        Me.barbtnitmApptSummary.Id = 6
        Me.barbtnitmApptSummary.ImageOptions.Image = My.Resources.Resources.calendar_month_write_16
        Me.barbtnitmApptSummary.ImageOptions.LargeImage = My.Resources.Resources.calendar_month_write_32
        Me.barbtnitmApptSummary.Name = "barbtnitmApptSummary"
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.calendar_month_write_16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.calendar_month_write_16
        ToolTipTitleItem4.Text = "Appointment Summary"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "View a summary of all Appointments over any selected Date Range."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.barbtnitmApptSummary.SuperTip = SuperToolTip3
        '
        'barbtnitmClientDocument
        '
        Me.barbtnitmClientDocument.Caption = "Attach Document"
        Me.barbtnitmClientDocument.Id = 7
        Me.barbtnitmClientDocument.ImageOptions.Image = My.Resources.Resources.document_add_16
        Me.barbtnitmClientDocument.ImageOptions.LargeImage = My.Resources.Resources.document_add_32
        Me.barbtnitmClientDocument.Name = "barbtnitmClientDocument"
        Me.barbtnitmClientDocument.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        ToolTipTitleItem5.Appearance.Image = My.Resources.Resources.document_add_16
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = My.Resources.Resources.document_add_16
        ToolTipTitleItem5.Text = "Add a  Document"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Scan or Import a document and link it to a Clients Record"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.barbtnitmClientDocument.SuperTip = SuperToolTip4
        '
        'barbtnitmClientEmail
        '
        Me.barbtnitmClientEmail.Caption = "Attach Email"
        Me.barbtnitmClientEmail.Id = 8
        Me.barbtnitmClientEmail.ImageOptions.Image = My.Resources.Resources.mail_add_16
        Me.barbtnitmClientEmail.ImageOptions.LargeImage = My.Resources.Resources.mail_add_32
        Me.barbtnitmClientEmail.Name = "barbtnitmClientEmail"
        Me.barbtnitmClientEmail.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.mail_add_16
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.mail_add_16
        ToolTipTitleItem6.Text = "Add an email"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Drag and drop an email from Outlook, Outlook Express or Windows Mail and link it" & _
    " to a Clients Record"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.barbtnitmClientEmail.SuperTip = SuperToolTip5
        '
        'barbtnitmClientPhoneCall
        '
        Me.barbtnitmClientPhoneCall.Caption = "Record Phone Contact"
        Me.barbtnitmClientPhoneCall.Id = 9
        Me.barbtnitmClientPhoneCall.ImageOptions.Image = My.Resources.Resources.telephone_add_16
        Me.barbtnitmClientPhoneCall.Name = "barbtnitmClientPhoneCall"
        Me.barbtnitmClientPhoneCall.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'barbtnitmItemSalesReport
        '
        Me.barbtnitmItemSalesReport.Caption = "Item Sales Report"
        Me.barbtnitmItemSalesReport.Id = 10
        Me.barbtnitmItemSalesReport.ImageOptions.Image = My.Resources.Resources.sign_dollar_info_16
        Me.barbtnitmItemSalesReport.ImageOptions.LargeImage = My.Resources.Resources.sign_dollar_info_32
        Me.barbtnitmItemSalesReport.Name = "barbtnitmItemSalesReport"
        ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.sign_dollar_info_16
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.Resources.sign_dollar_info_16
        ToolTipTitleItem7.Text = "Item Sales Report"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Breakdown of items sold (Consultations and other sundry items), over any selected" & _
    " period."
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.barbtnitmItemSalesReport.SuperTip = SuperToolTip6
        '
        'barbtnitemDraftInvoices
        '
        Me.barbtnitemDraftInvoices.Caption = "Open Invoices"
        Me.barbtnitemDraftInvoices.Id = 11
        Me.barbtnitemDraftInvoices.ImageOptions.Image = My.Resources.Resources.invoice_add_16
        Me.barbtnitemDraftInvoices.ImageOptions.LargeImage = My.Resources.Resources.invoice_add_32
        Me.barbtnitemDraftInvoices.Name = "barbtnitemDraftInvoices"
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.invoice_add_16
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.invoice_add_16
        ToolTipTitleItem2.Text = "Open Invoices"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Invoices that have not yet been 'closed' (finalised) and sent to the Client or 3r" & _
    "d Party for Payment"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barbtnitemDraftInvoices.SuperTip = SuperToolTip2
        '
        'barbtnitmOutstandingBalance
        '
        Me.barbtnitmOutstandingBalance.Caption = "Outstanding Balance"
        Me.barbtnitmOutstandingBalance.Id = 12
        Me.barbtnitmOutstandingBalance.ImageOptions.Image = My.Resources.Resources.balance_info_16
        Me.barbtnitmOutstandingBalance.ImageOptions.LargeImage = My.Resources.Resources.balance_info_32
        Me.barbtnitmOutstandingBalance.Name = "barbtnitmOutstandingBalance"
        ToolTipTitleItem3.Appearance.Image = My.Resources.Resources.balance_info_16
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.Resources.balance_info_16
        ToolTipTitleItem3.Text = "Outstanding Balance Report"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "View Clients that have an Outstanding balance"
        SuperToolTip7.Items.Add(ToolTipTitleItem3)
        SuperToolTip7.Items.Add(ToolTipItem3)
        Me.barbtnitmOutstandingBalance.SuperTip = SuperToolTip7
        '
        'barbtnitmOutstandingInvoices
        '
        Me.barbtnitmOutstandingInvoices.Caption = "Outstanding Invoices"
        Me.barbtnitmOutstandingInvoices.Id = 13
        Me.barbtnitmOutstandingInvoices.ImageOptions.Image = My.Resources.Resources.invoice_clock_16
        Me.barbtnitmOutstandingInvoices.ImageOptions.LargeImage = My.Resources.Resources.invoice_clock_32
        Me.barbtnitmOutstandingInvoices.Name = "barbtnitmOutstandingInvoices"
        ToolTipTitleItem14.Appearance.Image = My.Resources.Resources.invoice_clock_16
        ToolTipTitleItem14.Appearance.Options.UseImage = True
        ToolTipTitleItem14.Image = My.Resources.Resources.invoice_clock_16
        ToolTipTitleItem14.Text = "Outstanding Invoice Report"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Invoices that do not have a corresponding Payment record attached."
        SuperToolTip8.Items.Add(ToolTipTitleItem14)
        SuperToolTip8.Items.Add(ToolTipItem14)
        Me.barbtnitmOutstandingInvoices.SuperTip = SuperToolTip8
        '
        'barbtnitmClientStats
        '
        Me.barbtnitmClientStats.Caption = "Statistics"
        Me.barbtnitmClientStats.Id = 14
        Me.barbtnitmClientStats.ImageOptions.Image = My.Resources.Resources.network_monitor_16
        Me.barbtnitmClientStats.ImageOptions.LargeImage = My.Resources.Resources.network_monitor_32
        Me.barbtnitmClientStats.Name = "barbtnitmClientStats"
        '
        'barbtnitmNewClientWindow
        '
        Me.barbtnitmNewClientWindow.Caption = "New Client Window"
        Me.barbtnitmNewClientWindow.Id = 18
        Me.barbtnitmNewClientWindow.ImageOptions.Image = My.Resources.Resources.administrator_next_16
        Me.barbtnitmNewClientWindow.ImageOptions.LargeImage = My.Resources.Resources.administrator_next_32
        Me.barbtnitmNewClientWindow.Name = "barbtnitmNewClientWindow"
        ToolTipTitleItem15.Text = "New Client Window"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Open an Additional Client Window - e.g. when consulting with 2 or more Clients op" & _
    "en additional windows to record Consultation Notes for each Client."
        SuperToolTip14.Items.Add(ToolTipTitleItem15)
        SuperToolTip14.Items.Add(ToolTipItem15)
        Me.barbtnitmNewClientWindow.SuperTip = SuperToolTip14
        '
        'barbtnItmClientAnalysis
        '
        Me.barbtnItmClientAnalysis.Caption = "Analysis"
        Me.barbtnItmClientAnalysis.Id = 22
        Me.barbtnItmClientAnalysis.ImageOptions.Image = My.Resources.Resources.role_16
        Me.barbtnItmClientAnalysis.ImageOptions.LargeImage = My.Resources.Resources.role_32
        Me.barbtnItmClientAnalysis.Name = "barbtnItmClientAnalysis"
        '
        'baredtitmCheckForUpdates
        '
        Me.baredtitmCheckForUpdates.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.baredtitmCheckForUpdates.Edit = Me.CheckForUpdatesHyperlink
        Me.baredtitmCheckForUpdates.EditWidth = 140
        Me.baredtitmCheckForUpdates.Id = 24
        Me.baredtitmCheckForUpdates.Name = "baredtitmCheckForUpdates"
        Me.baredtitmCheckForUpdates.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'CheckForUpdatesHyperlink
        '
        Me.CheckForUpdatesHyperlink.AutoHeight = False
        Me.CheckForUpdatesHyperlink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CheckForUpdatesHyperlink.Caption = "Check for Updates"
        Me.CheckForUpdatesHyperlink.Image = My.Resources.Resources.arrow_bi_reload_16
        Me.CheckForUpdatesHyperlink.Name = "CheckForUpdatesHyperlink"
        Me.CheckForUpdatesHyperlink.NullText = "Check for Updates"
        Me.CheckForUpdatesHyperlink.SingleClick = True
        '
        'statBarNetworkMode
        '
        Me.statBarNetworkMode.Edit = Me.txtNetworkMode
        Me.statBarNetworkMode.EditValue = "Online"
        Me.statBarNetworkMode.EditWidth = 180
        Me.statBarNetworkMode.Id = 33
        Me.statBarNetworkMode.Name = "statBarNetworkMode"
        '
        'txtNetworkMode
        '
        Me.txtNetworkMode.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.txtNetworkMode.Appearance.Options.UseBackColor = True
        Me.txtNetworkMode.Appearance.Options.UseTextOptions = True
        Me.txtNetworkMode.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNetworkMode.AutoHeight = False
        Me.txtNetworkMode.Name = "txtNetworkMode"
        Me.txtNetworkMode.ReadOnly = True
        '
        'statBarLastUpdate1
        '
        Me.statBarLastUpdate1.Edit = Me.txtLastUpdate
        Me.statBarLastUpdate1.EditValue = "Last Sync: N/A"
        Me.statBarLastUpdate1.EditWidth = 200
        Me.statBarLastUpdate1.Id = 34
        Me.statBarLastUpdate1.Name = "statBarLastUpdate1"
        '
        'txtLastUpdate
        '
        Me.txtLastUpdate.Appearance.Options.UseTextOptions = True
        Me.txtLastUpdate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtLastUpdate.AutoHeight = False
        Me.txtLastUpdate.Name = "txtLastUpdate"
        Me.txtLastUpdate.ReadOnly = True
        '
        'baredtitmGettingStarted
        '
        Me.baredtitmGettingStarted.Edit = Me.GettingStartedHyperLinkEdit
        Me.baredtitmGettingStarted.EditWidth = 170
        Me.baredtitmGettingStarted.Id = 37
        Me.baredtitmGettingStarted.Name = "baredtitmGettingStarted"
        '
        'GettingStartedHyperLinkEdit
        '
        Me.GettingStartedHyperLinkEdit.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.GettingStartedHyperLinkEdit.Appearance.Options.UseBackColor = True
        Me.GettingStartedHyperLinkEdit.Appearance.Options.UseTextOptions = True
        Me.GettingStartedHyperLinkEdit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GettingStartedHyperLinkEdit.AutoHeight = False
        Me.GettingStartedHyperLinkEdit.Caption = "Getting started? Click here!"
    End Sub

End Class
End Namespace
