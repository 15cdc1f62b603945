Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentBookView))

        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'EditAppointmentQueryItem1
        '
        Me.EditAppointmentQueryItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditOccurrenceUICommandItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.EditSeriesUICommandItem1)})
        Me.EditAppointmentQueryItem1.Name = "EditAppointmentQueryItem1"
        Me.EditAppointmentQueryItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditOccurrenceUICommandItem1
        '
        Me.EditOccurrenceUICommandItem1.Id = 45
        Me.EditOccurrenceUICommandItem1.Name = "EditOccurrenceUICommandItem1"
        '
        'EditSeriesUICommandItem1
        '
        Me.EditSeriesUICommandItem1.Id = 46
        Me.EditSeriesUICommandItem1.Name = "EditSeriesUICommandItem1"
        '
        'DeleteAppointmentsItem1
        '
        Me.DeleteAppointmentsItem1.Id = 47
        Me.DeleteAppointmentsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOccurrenceItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteSeriesItem1)})
        Me.DeleteAppointmentsItem1.Name = "DeleteAppointmentsItem1"
        Me.DeleteAppointmentsItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteOccurrenceItem1
        '
        Me.DeleteOccurrenceItem1.Id = 48
        Me.DeleteOccurrenceItem1.Name = "DeleteOccurrenceItem1"
        '
        'DeleteSeriesItem1
        '
        Me.DeleteSeriesItem1.Id = 49
        Me.DeleteSeriesItem1.Name = "DeleteSeriesItem1"
        '
        'SplitAppointmentItem1
        '
        Me.SplitAppointmentItem1.Id = 50
        Me.SplitAppointmentItem1.Name = "SplitAppointmentItem1"
        '
        'ChangeAppointmentStatusItem1
        '
        Me.ChangeAppointmentStatusItem1.Id = 51
        Me.ChangeAppointmentStatusItem1.Name = "ChangeAppointmentStatusItem1"
        '
        'ChangeAppointmentLabelItem1
        '
        Me.ChangeAppointmentLabelItem1.Id = 52
        Me.ChangeAppointmentLabelItem1.Name = "ChangeAppointmentLabelItem1"
        '
        'ToggleRecurrenceItem1
        '
        Me.ToggleRecurrenceItem1.Id = 53
        Me.ToggleRecurrenceItem1.Name = "ToggleRecurrenceItem1"
        '
        'ChangeAppointmentReminderItem1
        '
        Me.ChangeAppointmentReminderItem1.Edit = Me.RepositoryItemDuration1
        Me.ChangeAppointmentReminderItem1.Id = 54
        Me.ChangeAppointmentReminderItem1.Name = "ChangeAppointmentReminderItem1"
        '
        'RepositoryItemDuration1
        '
        Me.RepositoryItemDuration1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemDuration1.AutoHeight = False
        Me.RepositoryItemDuration1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDuration1.DisabledStateText = Nothing
        Me.RepositoryItemDuration1.Name = "RepositoryItemDuration1"
        Me.RepositoryItemDuration1.NullValuePromptShowForEmptyValue = True
        Me.RepositoryItemDuration1.ShowEmptyItem = True
        Me.RepositoryItemDuration1.ValidateOnEnterKey = True
        '
        'barbtnitmPageSetup
        '
        Me.barbtnitmPageSetup.Caption = "Page &Setup"
        Me.barbtnitmPageSetup.Id = 57
        Me.barbtnitmPageSetup.ImageOptions.Image = My.Resources.Resources.printer_config_16
        Me.barbtnitmPageSetup.ImageOptions.LargeImage = My.Resources.Resources.printer_config_32
        Me.barbtnitmPageSetup.Name = "barbtnitmPageSetup"
        '
        'ToolTipTitleItem41
        '
        ToolTipTitleItem41.Text = "Page Setup"
        '
        'ToolTipItem41
        '
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Customize the page appearance and configure various printing options."
        '
        'SuperToolTip41
        '
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        Me.barbtnitmPageSetup.SuperTip = SuperToolTip41
        '
        'barbtnitmPrintPreview
        '
        Me.barbtnitmPrintPreview.Caption = "Print &Preview"
        Me.barbtnitmPrintPreview.Id = 58
        Me.barbtnitmPrintPreview.ImageOptions.Image = My.Resources.Resources.preview_16
        Me.barbtnitmPrintPreview.ImageOptions.LargeImage = My.Resources.Resources.printer_32
        Me.barbtnitmPrintPreview.Name = "barbtnitmPrintPreview"
        '
        'ToolTipTitleItem42
        '
        ToolTipTitleItem42.Text = "Print &Preview"
        '
        'ToolTipItem42
        '
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Preview and make changes to pages before printing."
        '
        'SuperToolTip42
        '
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        Me.barbtnitmPrintPreview.SuperTip = SuperToolTip42
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grpAppointments, Me.ArrangeRibbonPageGroup1, Me.NavigatorRibbonPageGroup1, Me.grpRefresh, Me.PrintRibbonPageGroup1, Me.GroupByRibbonPageGroup1, Me.TimeScaleRibbonPageGroup1, Me.LayoutRibbonPageGroup1})
        Me.RibbonPage2.MergeOrder = 0
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Appointments"
        '
        'grpAppointments
        '
        Me.grpAppointments.ItemLinks.Add(Me.barbtnitmPractitionerAvailability)
        Me.grpAppointments.ItemLinks.Add(Me.barbtnitmOutlookExport)
        Me.grpAppointments.ItemLinks.Add(Me.barbtnitmiCalExport)
        Me.grpAppointments.ItemLinks.Add(Me.barbtnitmShowCancelled)
        Me.grpAppointments.ItemLinks.Add(Me.barbtnitmFreeTime)
        Me.grpAppointments.MergeOrder = 0
        Me.grpAppointments.Name = "grpAppointments"
        Me.grpAppointments.Text = "Appointments"
        '
        'barbtnitmPractitionerAvailability
        '
        Me.barbtnitmPractitionerAvailability.Caption = "Practitioner Availability"
        Me.barbtnitmPractitionerAvailability.Id = 3
        Me.barbtnitmPractitionerAvailability.ImageOptions.Image = My.Resources.Resources.administrator_clock_16
        Me.barbtnitmPractitionerAvailability.Name = "barbtnitmPractitionerAvailability"
        '
        'barbtnitmOutlookExport
        '
        Me.barbtnitmOutlookExport.Caption = "Export to Outlook"
        Me.barbtnitmOutlookExport.Id = 94
        Me.barbtnitmOutlookExport.ImageOptions.Image = My.Resources.Resources.OutlookExport
        Me.barbtnitmOutlookExport.Name = "barbtnitmOutlookExport"
        '
        'ArrangeRibbonPageGroup1
        '
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToDayViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWorkWeekViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWeekViewItem1)
        Me.ArrangeRibbonPageGroup1.ItemLinks.Add(Me.SwitchToMonthViewItem1)
        Me.ArrangeRibbonPageGroup1.MergeOrder = 1
        Me.ArrangeRibbonPageGroup1.Name = "ArrangeRibbonPageGroup1"
        '
        'NavigatorRibbonPageGroup1
        '
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.NavigateViewBackwardItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.NavigateViewForwardItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.GotoTodayItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.ViewZoomInItem1)
        Me.NavigatorRibbonPageGroup1.ItemLinks.Add(Me.ViewZoomOutItem1)
        Me.NavigatorRibbonPageGroup1.MergeOrder = 2
        Me.NavigatorRibbonPageGroup1.Name = "NavigatorRibbonPageGroup1"
        '
        'grpRefresh
        '
        Me.grpRefresh.ItemLinks.Add(Me.barbtnitmSyncAppts)
        Me.grpRefresh.MergeOrder = 3
        Me.grpRefresh.Name = "grpRefresh"
        Me.grpRefresh.ShowCaptionButton = False
        Me.grpRefresh.Text = "Synchronise"
        '
        'barbtnitmSyncAppts
        '
        Me.barbtnitmSyncAppts.Caption = "Sync" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Appointments"
        Me.barbtnitmSyncAppts.Id = 82
        Me.barbtnitmSyncAppts.ImageOptions.Image = My.Resources.Resources.calendar_reload_16
        Me.barbtnitmSyncAppts.ImageOptions.LargeImage = My.Resources.Resources.calendar_reload_32
        Me.barbtnitmSyncAppts.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barbtnitmSyncAppts.ItemAppearance.Normal.Options.UseFont = True
        Me.barbtnitmSyncAppts.ItemAppearance.Normal.Options.UseForeColor = True
        Me.barbtnitmSyncAppts.ItemAppearance.Normal.Options.UseTextOptions = True
        Me.barbtnitmSyncAppts.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.barbtnitmSyncAppts.LargeGlyphHot = My.Resources.Resources.calendar_reload_321
        Me.barbtnitmSyncAppts.Name = "barbtnitmSyncAppts"
        '
        'ToolTipTitleItem43
        '
        ToolTipTitleItem43.Appearance.Image = My.Resources.Resources.calendar_reload_16
        ToolTipTitleItem43.Appearance.Options.UseImage = True
        ToolTipTitleItem43.Image = My.Resources.Resources.calendar_reload_16
        ToolTipTitleItem43.Text = "Sync Appointment Book"
        '
        'ToolTipItem43
        '
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Synchronises the Appointment Book with the latest data from the Server."
        '
        'SuperToolTip43
        '
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        Me.barbtnitmSyncAppts.SuperTip = SuperToolTip43
        '
        'PrintRibbonPageGroup1
        '
        Me.PrintRibbonPageGroup1.ItemLinks.Add(Me.barbtnitmPrintPreview)
        Me.PrintRibbonPageGroup1.ItemLinks.Add(Me.barbtnitmPageSetup)
        Me.PrintRibbonPageGroup1.MergeOrder = 4
        Me.PrintRibbonPageGroup1.Name = "PrintRibbonPageGroup1"
        Me.PrintRibbonPageGroup1.Text = ""
        '
        'GroupByRibbonPageGroup1
        '
        Me.GroupByRibbonPageGroup1.ItemLinks.Add(Me.GroupByDateItem1)
        Me.GroupByRibbonPageGroup1.ItemLinks.Add(Me.GroupByResourceItem1)
        Me.GroupByRibbonPageGroup1.MergeOrder = 5
        Me.GroupByRibbonPageGroup1.Name = "GroupByRibbonPageGroup1"
        '
        'TimeScaleRibbonPageGroup1
        '
        Me.TimeScaleRibbonPageGroup1.ItemLinks.Add(Me.SwitchTimeScalesItem1)
        Me.TimeScaleRibbonPageGroup1.MergeOrder = 6
        Me.TimeScaleRibbonPageGroup1.Name = "TimeScaleRibbonPageGroup1"
        '
        'LayoutRibbonPageGroup1
        '
        Me.LayoutRibbonPageGroup1.ItemLinks.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.LayoutRibbonPageGroup1.MergeOrder = 7
        Me.LayoutRibbonPageGroup1.Name = "LayoutRibbonPageGroup1"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'barchkPractitioner
        '
        Me.barchkPractitioner.BindableChecked = True
        Me.barchkPractitioner.Caption = "Group By Practitioner"
        Me.barchkPractitioner.Checked = True
        Me.barchkPractitioner.Id = 65
        Me.barchkPractitioner.Name = "barchkPractitioner"
        '
        'barchkDate
        '
        Me.barchkDate.Caption = "Group by Date"
        Me.barchkDate.Id = 66
        Me.barchkDate.Name = "barchkDate"
        '
        'barchkLimitedHours
        '
        Me.barchkLimitedHours.Caption = "Display Practice Hours"
        Me.barchkLimitedHours.Hint = "Show all hours, 12:00am - 11:59pm"
        Me.barchkLimitedHours.Id = 79
        Me.barchkLimitedHours.Name = "barchkLimitedHours"
        '
        'barchkAllHours
        '
        Me.barchkAllHours.Caption = "Display All Hours"
        Me.barchkAllHours.Id = 80
        Me.barchkAllHours.Name = "barchkAllHours"
        '
        'grdWaitList
        '
        Me.grdWaitList.DataSource = Me.xpCollWaitingList
        Me.grdWaitList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdWaitList.Location = New System.Drawing.Point(0, 0)
        Me.grdWaitList.MainView = Me.gvWaitList
        Me.grdWaitList.Name = "grdWaitList"
        Me.grdWaitList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClient, Me.ddDayOfWeek, Me.ddTimeOfDay, Me.ddPractitionerID, Me.ddWaitingListNotes, Me.ddCreateAppointment, Me.btnRemoveClient, Me.ddPhone, Me.ddLocations, Me.ddPractitioners, Me.ddCreateAppointmentDisabled, Me.btnRemoveClientDisabled, Me.ddPhoneDisabled, Me.ddClientDisabled})
        Me.grdWaitList.ShowOnlyPredefinedDetails = True
        Me.grdWaitList.Size = New System.Drawing.Size(655, 650)
        Me.grdWaitList.TabIndex = 0
        Me.grdWaitList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvWaitList})
        '
        'xpCollWaitingList
        '
        Me.xpCollWaitingList.ObjectType = GetType(vellaLix.Data.WaitingList)
        '
        'gvWaitList
        '
        Me.gvWaitList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvWaitList.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gvWaitList.ColumnPanelRowHeight = 50
        Me.gvWaitList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colClientGUID, Me.colDayOfWeek, Me.colTimeOfDay, Me.colDateAdded, Me.colWaitingListNotes, Me.colLocationIDs, Me.colPractitionerIDs, Me.colPractitionerID, Me.colCreateAppointment, Me.colRemoveClient, Me.colPhone})
        Me.gvWaitList.GridControl = Me.grdWaitList
        Me.gvWaitList.Images = Me.ImageCollection1
        Me.gvWaitList.Name = "gvWaitList"
        Me.gvWaitList.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvWaitList.OptionsDetail.EnableMasterViewMode = False
        Me.gvWaitList.OptionsSelection.MultiSelect = True
        Me.gvWaitList.OptionsView.AllowHtmlDrawHeaders = True
        Me.gvWaitList.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.gvWaitList.OptionsView.RowAutoHeight = True
        Me.gvWaitList.OptionsView.ShowDetailButtons = False
        Me.gvWaitList.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ReadOnly = True
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.ColumnEdit = Me.ddClient
        Me.colClientGUID.FieldName = "ClientGUID!Key"
        Me.colClientGUID.ImageIndex = 12
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 0
        Me.colClientGUID.Width = 102
        '
        'ddClient
        '
        Me.ddClient.AutoHeight = False
        '
        'ToolTipTitleItem44
        '
        ToolTipTitleItem44.Appearance.Image = My.Resources.Resources.clients_reload_16
        ToolTipTitleItem44.Appearance.Options.UseImage = True
        ToolTipTitleItem44.Image = My.Resources.Resources.clients_reload_16
        ToolTipTitleItem44.Text = "Refresh Client List"
        '
        'ToolTipItem44
        '
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Reload the Client list to display recently added Clients"
        '
        'SuperToolTip44
        '
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        Me.ddClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject20, "", Nothing, SuperToolTip44, True)})
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", 100, "ClientFullName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", 100, "ClientFullName")})
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = ""
        Me.ddClient.ShowHeader = False
        '
        'colDayOfWeek
        '
        Me.colDayOfWeek.Caption = "Day Of Week"
        Me.colDayOfWeek.ColumnEdit = Me.ddDayOfWeek
        Me.colDayOfWeek.FieldName = "DayOfWeek"
        Me.colDayOfWeek.ImageIndex = 14
        Me.colDayOfWeek.Name = "colDayOfWeek"
        Me.colDayOfWeek.Visible = True
        Me.colDayOfWeek.VisibleIndex = 1
        Me.colDayOfWeek.Width = 99
        '
        'ddDayOfWeek
        '
        Me.ddDayOfWeek.AutoHeight = False
        Me.ddDayOfWeek.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddDayOfWeek.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("1", "Mon"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("2", "Tue"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("4", "Wed"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("8", "Thu"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("16", "Fri"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("32", "Sat"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("64", "Sun")})
        Me.ddDayOfWeek.Name = "ddDayOfWeek"
        Me.ddDayOfWeek.SelectAllItemCaption = "Any"
        '
        'colTimeOfDay
        '
        Me.colTimeOfDay.ColumnEdit = Me.ddTimeOfDay
        Me.colTimeOfDay.FieldName = "TimeOfDay"
        Me.colTimeOfDay.ImageIndex = 15
        Me.colTimeOfDay.Name = "colTimeOfDay"
        Me.colTimeOfDay.Visible = True
        Me.colTimeOfDay.VisibleIndex = 2
        Me.colTimeOfDay.Width = 74
        '
        'ddTimeOfDay
        '
        Me.ddTimeOfDay.AutoHeight = False
        Me.ddTimeOfDay.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddTimeOfDay.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("1", "A.M."), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("2", "P.M."), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("-1", "------------------", System.Windows.Forms.CheckState.Unchecked, False), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("8", "8am"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("9", "9am"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("10", "10am"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("11", "11am"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("12", "12pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("13", "1pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("14", "2pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("15", "3pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("16", "4pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("17", "5pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("18", "6pm"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("19", "7pm")})
        Me.ddTimeOfDay.Name = "ddTimeOfDay"
        Me.ddTimeOfDay.SelectAllItemCaption = "Any"
        '
        'colDateAdded
        '
        Me.colDateAdded.FieldName = "DateAdded"
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.Visible = True
        Me.colDateAdded.VisibleIndex = 6
        Me.colDateAdded.Width = 43
        '
        'colWaitingListNotes
        '
        Me.colWaitingListNotes.Caption = "Notes"
        Me.colWaitingListNotes.ColumnEdit = Me.ddWaitingListNotes
        Me.colWaitingListNotes.FieldName = "WaitingListNotes"
        Me.colWaitingListNotes.ImageIndex = 9
        Me.colWaitingListNotes.Name = "colWaitingListNotes"
        Me.colWaitingListNotes.Visible = True
        Me.colWaitingListNotes.VisibleIndex = 5
        Me.colWaitingListNotes.Width = 65
        '
        'ddWaitingListNotes
        '
        Me.ddWaitingListNotes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddWaitingListNotes.Name = "ddWaitingListNotes"
        Me.ddWaitingListNotes.ShowIcon = False
        '
        'colLocationIDs
        '
        Me.colLocationIDs.Caption = "Locations"
        Me.colLocationIDs.ColumnEdit = Me.ddLocations
        Me.colLocationIDs.FieldName = "LocationIDs"
        Me.colLocationIDs.Name = "colLocationIDs"
        Me.colLocationIDs.Visible = True
        Me.colLocationIDs.VisibleIndex = 3
        Me.colLocationIDs.Width = 41
        '
        'ddLocations
        '
        Me.ddLocations.AutoHeight = False
        Me.ddLocations.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocations.Name = "ddLocations"
        '
        'colPractitionerIDs
        '
        Me.colPractitionerIDs.Caption = "Practitioners"
        Me.colPractitionerIDs.ColumnEdit = Me.ddPractitioners
        Me.colPractitionerIDs.FieldName = "PractitionerIDs"
        Me.colPractitionerIDs.Name = "colPractitionerIDs"
        Me.colPractitionerIDs.Visible = True
        Me.colPractitionerIDs.VisibleIndex = 4
        Me.colPractitionerIDs.Width = 47
        '
        'ddPractitioners
        '
        Me.ddPractitioners.AutoHeight = False
        Me.ddPractitioners.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitioners.Name = "ddPractitioners"
        '
        'colPractitionerID
        '
        Me.colPractitionerID.Caption = "Practitioner"
        Me.colPractitionerID.ColumnEdit = Me.ddPractitionerID
        Me.colPractitionerID.FieldName = "PractitionerID"
        Me.colPractitionerID.ImageIndex = 13
        Me.colPractitionerID.Name = "colPractitionerID"
        Me.colPractitionerID.OptionsColumn.ShowInCustomizationForm = False
        Me.colPractitionerID.OptionsFilter.AllowAutoFilter = False
        Me.colPractitionerID.OptionsFilter.AllowFilter = False
        Me.colPractitionerID.Width = 105
        '
        'ddPractitionerID
        '
        Me.ddPractitionerID.AutoHeight = False
        Me.ddPractitionerID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitionerID.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", 100, "UserFullName")})
        Me.ddPractitionerID.Name = "ddPractitionerID"
        Me.ddPractitionerID.NullText = ""
        Me.ddPractitionerID.ShowHeader = False
        '
        'colCreateAppointment
        '
        Me.colCreateAppointment.AppearanceHeader.Options.UseTextOptions = True
        Me.colCreateAppointment.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colCreateAppointment.Caption = "Create Appt."
        Me.colCreateAppointment.ColumnEdit = Me.ddCreateAppointment
        Me.colCreateAppointment.ImageIndex = 16
        Me.colCreateAppointment.Name = "colCreateAppointment"
        Me.colCreateAppointment.OptionsColumn.AllowIncrementalSearch = False
        Me.colCreateAppointment.OptionsColumn.AllowMove = False
        Me.colCreateAppointment.OptionsColumn.AllowShowHide = False
        Me.colCreateAppointment.OptionsColumn.AllowSize = False
        Me.colCreateAppointment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCreateAppointment.OptionsColumn.FixedWidth = True
        Me.colCreateAppointment.OptionsColumn.ShowInCustomizationForm = False
        Me.colCreateAppointment.OptionsFilter.AllowAutoFilter = False
        Me.colCreateAppointment.OptionsFilter.AllowFilter = False
        Me.colCreateAppointment.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colCreateAppointment.Visible = True
        Me.colCreateAppointment.VisibleIndex = 7
        Me.colCreateAppointment.Width = 60
        '
        'ddCreateAppointment
        '
        Me.ddCreateAppointment.Appearance.Options.UseTextOptions = True
        Me.ddCreateAppointment.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ddCreateAppointment.AutoHeight = False
        Me.ddCreateAppointment.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ddCreateAppointment.Name = "ddCreateAppointment"
        Me.ddCreateAppointment.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colRemoveClient
        '
        Me.colRemoveClient.Caption = "Remove"
        Me.colRemoveClient.ColumnEdit = Me.btnRemoveClient
        Me.colRemoveClient.Name = "colRemoveClient"
        Me.colRemoveClient.OptionsColumn.AllowIncrementalSearch = False
        Me.colRemoveClient.OptionsColumn.AllowMove = False
        Me.colRemoveClient.OptionsColumn.AllowShowHide = False
        Me.colRemoveClient.OptionsColumn.AllowSize = False
        Me.colRemoveClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colRemoveClient.OptionsColumn.FixedWidth = True
        Me.colRemoveClient.OptionsColumn.ShowInCustomizationForm = False
        Me.colRemoveClient.OptionsFilter.AllowAutoFilter = False
        Me.colRemoveClient.OptionsFilter.AllowFilter = False
        Me.colRemoveClient.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colRemoveClient.Visible = True
        Me.colRemoveClient.VisibleIndex = 8
        Me.colRemoveClient.Width = 51
        '
        'btnRemoveClient
        '
        Me.btnRemoveClient.AutoHeight = False
        Me.btnRemoveClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("btnRemoveClient.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, "", Nothing, Nothing, True)})
        Me.btnRemoveClient.Name = "btnRemoveClient"
        Me.btnRemoveClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colPhone
        '
        Me.colPhone.ColumnEdit = Me.ddPhone
        Me.colPhone.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colPhone.ImageIndex = 0
        Me.colPhone.Name = "colPhone"
        Me.colPhone.OptionsFilter.AllowAutoFilter = False
        Me.colPhone.OptionsFilter.AllowFilter = False
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 9
        Me.colPhone.Width = 56
        '
        'ddPhone
        '
        Me.ddPhone.AutoHeight = False
        Me.ddPhone.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("ddPhone.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject22, "", Nothing, Nothing, True)})
        Me.ddPhone.Name = "ddPhone"
        Me.ddPhone.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(11, "calendar_16.png")
        Me.ImageCollection1.Images.SetKeyName(12, "user_16.png")
        Me.ImageCollection1.Images.SetKeyName(13, "role_16.png")
        Me.ImageCollection1.Images.SetKeyName(14, "calendar_month16.png")
        Me.ImageCollection1.Images.SetKeyName(15, "time_frame_16.png")
        Me.ImageCollection1.Images.SetKeyName(16, "calendar_month_16.png")
        Me.ImageCollection1.Images.SetKeyName(RedFlagIndex, "redFlag.gif")
        Me.ImageCollection1.Images.SetKeyName(OutstandingBalanceIndex, "sign_dollar_info_16.png")
        Me.ImageCollection1.Images.SetKeyName(OutstandingBalancePaidIndex, "sign_dollar_ok_16.png")
        '
        'ddCreateAppointmentDisabled
        '
        Me.ddCreateAppointmentDisabled.AutoHeight = False
        Me.ddCreateAppointmentDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, "", Nothing, Nothing, True)})
        Me.ddCreateAppointmentDisabled.Name = "ddCreateAppointmentDisabled"
        Me.ddCreateAppointmentDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'btnRemoveClientDisabled
        '
        Me.btnRemoveClientDisabled.AutoHeight = False
        Me.btnRemoveClientDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject24, "", Nothing, Nothing, True)})
        Me.btnRemoveClientDisabled.Name = "btnRemoveClientDisabled"
        Me.btnRemoveClientDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ddPhoneDisabled
        '
        Me.ddPhoneDisabled.AutoHeight = False
        Me.ddPhoneDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, "", Nothing, Nothing, True)})
        Me.ddPhoneDisabled.Name = "ddPhoneDisabled"
        Me.ddPhoneDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ddClientDisabled
        '
        Me.ddClientDisabled.AutoHeight = False
        Me.ddClientDisabled.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGuid", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", 100, "ClientFullName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", 100, "ClientFullName")})
        Me.ddClientDisabled.Name = "ddClientDisabled"
        '
        'mnuExit
        '
        Me.mnuExit.Caption = "E&xit"
        Me.mnuExit.Id = 6
        Me.mnuExit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys))
        Me.mnuExit.Name = "mnuExit"
        '
        'barbtnitmWorkHours
        '
        Me.barbtnitmWorkHours.Caption = "Display Work Hours"
        Me.barbtnitmWorkHours.Id = 78
        Me.barbtnitmWorkHours.Name = "barbtnitmWorkHours"
        '
        'barbtnitmGetAppointmentView
        '
        Me.barbtnitmGetAppointmentView.Caption = "Open"
        Me.barbtnitmGetAppointmentView.Description = "Open Appointment Book"
        Me.barbtnitmGetAppointmentView.Id = 0
        Me.barbtnitmGetAppointmentView.ImageOptions.Image = My.Resources.Resources.calendar_month_16
        Me.barbtnitmGetAppointmentView.ImageOptions.LargeImage = My.Resources.Resources.calendar_month_32
        Me.barbtnitmGetAppointmentView.Name = "barbtnitmGetAppointmentView"
        '
        'ToolTipTitleItem45
        '
        ToolTipTitleItem45.Appearance.Image = My.Resources.Resources.calendar_month_16
        ToolTipTitleItem45.Appearance.Options.UseImage = True
        ToolTipTitleItem45.Image = My.Resources.Resources.calendar_month_16
        ToolTipTitleItem45.Text = "Open Appointment Book"
        '
        'ToolTipItem45
        '
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Opens the Appointment book if not already visible."
        '
        'SuperToolTip45
        '
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        Me.barbtnitmGetAppointmentView.SuperTip = SuperToolTip45
        '
        'ResourcesCheckedListBoxControl1
        '
        Me.ResourcesCheckedListBoxControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.ResourcesCheckedListBoxControl1.CheckOnClick = True
        Me.ResourcesCheckedListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourcesCheckedListBoxControl1.Location = New System.Drawing.Point(0, OutstandingBalancePaidIndex)
        Me.ResourcesCheckedListBoxControl1.Name = "ResourcesCheckedListBoxControl1"
        Me.ResourcesCheckedListBoxControl1.SchedulerControl = Me.schAppointments
        Me.ResourcesCheckedListBoxControl1.Size = New System.Drawing.Size(144, 673)
        Me.ResourcesCheckedListBoxControl1.TabIndex = 0
        '
        'chkShowAvailableOnly
        '
        Me.chkShowAvailableOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkShowAvailableOnly.Location = New System.Drawing.Point(0, 0)
        Me.chkShowAvailableOnly.MenuManager = Me.RibbonControl2
        Me.chkShowAvailableOnly.Name = "chkShowAvailableOnly"
        Me.chkShowAvailableOnly.Properties.Caption = "Show available only"
        Me.chkShowAvailableOnly.Size = New System.Drawing.Size(144, OutstandingBalancePaidIndex)
        '
        'ToolTipTitleItem46
        '
        ToolTipTitleItem46.Text = "Show Available Practitioners only"
        '
        'ToolTipItem46
        '
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "In 'Day View' checking this option will cause the Appointment Book to display onl" & _
    "y those Practitioners that are available on the selected day."
        '
        'SuperToolTip46
        '
        SuperToolTip46.Items.Add(ToolTipTitleItem46)
        SuperToolTip46.Items.Add(ToolTipItem46)
        Me.chkShowAvailableOnly.SuperTip = SuperToolTip46
        Me.chkShowAvailableOnly.TabIndex = 1
        '
        'grdNotepad
        '
        Me.grdNotepad.DataSource = Me.NotesBindingSource
        Me.grdNotepad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNotepad.Location = New System.Drawing.Point(0, 0)
        Me.grdNotepad.MainView = Me.gvNotepad
        Me.grdNotepad.Name = "grdNotepad"
        Me.grdNotepad.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddNotes, Me.ddNoteDetails})
        Me.grdNotepad.Size = New System.Drawing.Size(141, 668)
        Me.grdNotepad.TabIndex = 5
        Me.grdNotepad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNotepad})
        '
        'gvNotepad
        '
        Me.gvNotepad.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNoteGUID, Me.colUserID, Me.colNoteText, Me.colNoteCreated, Me.colIsPublic, Me.colNoteDate, Me.colSendAsPopup, Me.colUserAcknowledged, Me.colUserAcknowledgedTime})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colUserAcknowledged
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colUserAcknowledged
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = False
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.colIsPublic
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = True
        Me.gvNotepad.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvNotepad.GridControl = Me.grdNotepad
        Me.gvNotepad.Images = Me.ImageCollection1
        Me.gvNotepad.Name = "gvNotepad"
        Me.gvNotepad.NewItemRowText = "Click here to add new note"
        Me.gvNotepad.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvNotepad.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvNotepad.OptionsView.ShowColumnHeaders = False
        Me.gvNotepad.OptionsView.ShowGroupPanel = False
        Me.gvNotepad.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNoteCreated, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colNoteGUID
        '
        Me.colNoteGUID.Caption = "NoteGUID"
        Me.colNoteGUID.FieldName = "NoteGUID"
        Me.colNoteGUID.Name = "colNoteGUID"
        '
        'colUserID
        '
        Me.colUserID.Caption = "UserID"
        Me.colUserID.FieldName = "UserID"
        Me.colUserID.Name = "colUserID"
        '
        'colNoteText
        '
        Me.colNoteText.Caption = "Notes"
        Me.colNoteText.ColumnEdit = Me.ddNoteDetails
        Me.colNoteText.FieldName = "NoteText"
        Me.colNoteText.ImageIndex = 9
        Me.colNoteText.Name = "colNoteText"
        Me.colNoteText.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colNoteText.Visible = True
        Me.colNoteText.VisibleIndex = 0
        Me.colNoteText.Width = 88
        '
        'ddNoteDetails
        '
        Me.ddNoteDetails.AutoHeight = False
        Me.ddNoteDetails.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("ddNoteDetails.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject26, "Delete", Nothing, Nothing, True)})
        Me.ddNoteDetails.Name = "ddNoteDetails"
        '
        'colNoteCreated
        '
        Me.colNoteCreated.Caption = "NoteCreated"
        Me.colNoteCreated.FieldName = "NoteCreated"
        Me.colNoteCreated.Name = "colNoteCreated"
        '
        'colNoteDate
        '
        Me.colNoteDate.Caption = "NoteDate"
        Me.colNoteDate.FieldName = "NoteDate"
        Me.colNoteDate.Name = "colNoteDate"
        '
        'colSendAsPopup
        '
        Me.colSendAsPopup.FieldName = "SendAsPopup"
        Me.colSendAsPopup.Name = "colSendAsPopup"
        '
        'colUserAcknowledgedTime
        '
        Me.colUserAcknowledgedTime.FieldName = "UserAcknowledgedTime"
        Me.colUserAcknowledgedTime.Name = "colUserAcknowledgedTime"
        '
        'ddNotes
        '
        Me.ddNotes.AutoHeight = False
        Me.ddNotes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddNotes.Name = "ddNotes"
        Me.ddNotes.ShowIcon = False
        '
        'btnNewNote
        '
        Me.btnNewNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNewNote.ImageIndex = 10
        Me.btnNewNote.ImageList = Me.ImageCollection1
        Me.btnNewNote.Location = New System.Drawing.Point(0, 668)
        Me.btnNewNote.Name = "btnNewNote"
        Me.btnNewNote.Size = New System.Drawing.Size(141, 24)
        Me.btnNewNote.TabIndex = 0
        Me.btnNewNote.Text = "New note..."
        '
        'AvailableHoursSchedulerStorage
        '
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.AllDay = "AllDay"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Description = "Description"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.End = "EndDate"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Label = "Label"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Location = "Location"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.ResourceId = "ResourceID"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Start = "StartDate"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Status = "Status"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Subject = "Subject"
        Me.AvailableHoursSchedulerStorage.Appointments.Mappings.Type = "AppointmentType"
        Me.AvailableHoursSchedulerStorage.Resources.Mappings.Caption = "CalendarPractitionerFullName"
        Me.AvailableHoursSchedulerStorage.Resources.Mappings.Color = "CalendarBackColour"
        Me.AvailableHoursSchedulerStorage.Resources.Mappings.Id = "CalendarVisibilityPractitionerID"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(0, 146)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(2432, 1017)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "No visible Calendars at present:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select calendars from the list on" & _
    " the right or from Options > Calendars"
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.DockManager1.AutoHideSpeed = 9999
        Me.DockManager1.DockingOptions.HideImmediatelyOnAutoHide = True
        Me.DockManager1.DockingOptions.ShowCaptionImage = True
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.DockMode = DevExpress.XtraBars.Docking.Helpers.DockMode.Standard
        Me.DockManager1.DockModeVS2005FadeFramesCount = 0
        Me.DockManager1.DockModeVS2005FadeSpeed = 1
        Me.DockManager1.Form = Me
        Me.DockManager1.Images = Me.ImageCollection1
        Me.DockManager1.LayoutVersion = "5.0.2.5"
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dockPanelIncomingMessages})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'hideContainerRight
        '
        Me.hideContainerRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.hideContainerRight.Controls.Add(Me.dockPanelQuickView)
        Me.hideContainerRight.Controls.Add(Me.dockPanelWaitingList)
        Me.hideContainerRight.Controls.Add(Me.dockPanelTasks)
        Me.hideContainerRight.Controls.Add(Me.dockPanelPractitioners)
        Me.hideContainerRight.Controls.Add(Me.dockPanelNotes)
        Me.hideContainerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.hideContainerRight.Location = New System.Drawing.Point(2619, 146)
        Me.hideContainerRight.Name = "hideContainerRight"
    End Sub

End Class
End Namespace
