Namespace vellaLix.UI
Partial Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentBookView))
        Dim serializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim serializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim serializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'layoutViewField_colAppointmentTime
        '
        Me.layoutViewField_colAppointmentTime.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colAppointmentTime.TextVisible = False
        '
        'colAppointmentEndTime
        '
        Me.colAppointmentEndTime.FieldName = "AppointmentEndTime"
        Me.colAppointmentEndTime.LayoutViewField = Me.layoutViewField_colAppointmentEndTime
        Me.colAppointmentEndTime.Name = "colAppointmentEndTime"
        '
        'layoutViewField_colAppointmentEndTime
        '
        Me.layoutViewField_colAppointmentEndTime.EditorPreferredWidth = 20
        Me.layoutViewField_colAppointmentEndTime.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colAppointmentEndTime.Name = "layoutViewField_colAppointmentEndTime"
        Me.layoutViewField_colAppointmentEndTime.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colAppointmentEndTime.Size = New System.Drawing.Size(194, 96)
        Me.layoutViewField_colAppointmentEndTime.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colAppointmentEndTime.TextSize = New System.Drawing.Size(122, 13)
        '
        'colLocationID
        '
        Me.colLocationID.Caption = "Location"
        Me.colLocationID.FieldName = "LocationID"
        Me.colLocationID.LayoutViewField = Me.layoutViewField_colLocationID
        Me.colLocationID.Name = "colLocationID"
        '
        'layoutViewField_colLocationID
        '
        Me.layoutViewField_colLocationID.EditorPreferredWidth = 20
        Me.layoutViewField_colLocationID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colLocationID.Name = "layoutViewField_colLocationID"
        Me.layoutViewField_colLocationID.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colLocationID.Size = New System.Drawing.Size(194, 96)
        Me.layoutViewField_colLocationID.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colLocationID.TextSize = New System.Drawing.Size(122, 13)
        '
        'colPractitionerID1
        '
        Me.colPractitionerID1.Caption = "Practitioner"
        Me.colPractitionerID1.ColumnEdit = Me.repoLUUser
        Me.colPractitionerID1.FieldName = "PractitionerID"
        Me.colPractitionerID1.LayoutViewField = Me.layoutViewField_colPractitionerID1
        Me.colPractitionerID1.Name = "colPractitionerID1"
        Me.colPractitionerID1.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_colPractitionerID1
        '
        Me.layoutViewField_colPractitionerID1.EditorPreferredWidth = 173
        Me.layoutViewField_colPractitionerID1.Location = New System.Drawing.Point(0, 48)
        Me.layoutViewField_colPractitionerID1.Name = "layoutViewField_colPractitionerID1"
        Me.layoutViewField_colPractitionerID1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colPractitionerID1.Size = New System.Drawing.Size(177, 24)
        Me.layoutViewField_colPractitionerID1.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colPractitionerID1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colPractitionerID1.TextVisible = False
        '
        'colDescription
        '
        Me.colDescription.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colDescription.FieldName = "Description"
        Me.colDescription.LayoutViewField = Me.layoutViewField_colDescription
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        '
        'layoutViewField_colDescription
        '
        Me.layoutViewField_colDescription.EditorPreferredWidth = 173
        Me.layoutViewField_colDescription.Location = New System.Drawing.Point(0, 72)
        Me.layoutViewField_colDescription.Name = "layoutViewField_colDescription"
        Me.layoutViewField_colDescription.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colDescription.Size = New System.Drawing.Size(177, 24)
        Me.layoutViewField_colDescription.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colDescription.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colDescription.TextVisible = False
        '
        'colHash
        '
        Me.colHash.FieldName = "Hash"
        Me.colHash.LayoutViewField = Me.layoutViewField_colHash
        Me.colHash.Name = "colHash"
        '
        'layoutViewField_colHash
        '
        Me.layoutViewField_colHash.EditorPreferredWidth = 20
        Me.layoutViewField_colHash.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colHash.Name = "layoutViewField_colHash"
        Me.layoutViewField_colHash.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colHash.Size = New System.Drawing.Size(194, 96)
        Me.layoutViewField_colHash.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colHash.TextSize = New System.Drawing.Size(122, 13)
        '
        'colProcess
        '
        Me.colProcess.ColumnEdit = Me.btnProcess
        Me.colProcess.LayoutViewField = Me.layoutViewField_colProcess
        Me.colProcess.MaxWidth = 30
        Me.colProcess.MinWidth = 30
        Me.colProcess.Name = "colProcess"
        Me.colProcess.Width = 30
        '
        'btnProcess
        '
        Me.btnProcess.AutoHeight = False
        toolTipTitleItem32.Appearance.Image = My.Resources.Resources.next_16
        toolTipTitleItem32.Appearance.Options.UseImage = True
        toolTipTitleItem32.Image = My.Resources.Resources.next_16
        toolTipTitleItem32.Text = "Process Online Booking/Cancellation:"
        toolTipItem32.LeftIndent = 6
        toolTipItem32.Text = resources.GetString("ToolTipItem18.Text")
        toolTipTitleItem33.LeftIndent = 6
        toolTipTitleItem33.Text = "All Online Bookings can be viewed from the Online Bookings report."
        superToolTip32.Items.Add(toolTipTitleItem32)
        superToolTip32.Items.Add(toolTipItem32)
        superToolTip32.Items.Add(toolTipTitleItem33)
        Me.btnProcess.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Process", 100, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.next_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject128, "", Nothing, superToolTip32, True)})
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'layoutViewField_colProcess
        '
        Me.layoutViewField_colProcess.EditorPreferredWidth = 173
        Me.layoutViewField_colProcess.Location = New System.Drawing.Point(0, 96)
        Me.layoutViewField_colProcess.MaxSize = New System.Drawing.Size(33, 26)
        Me.layoutViewField_colProcess.MinSize = New System.Drawing.Size(33, 26)
        Me.layoutViewField_colProcess.Name = "layoutViewField_colProcess"
        Me.layoutViewField_colProcess.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colProcess.Size = New System.Drawing.Size(177, 26)
        Me.layoutViewField_colProcess.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_colProcess.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colProcess.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colProcess.TextVisible = False
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colAppointmentTime, Me.layoutViewField_colPractitionerID1, Me.layoutViewField_colDescription, Me.layoutViewField_colOnlineBookingStatusID, Me.layoutViewField_colProcess})
        Me.LayoutViewCard1.Name = "layoutViewTemplateCard"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutViewCard1.Text = "TemplateCard"
        Me.LayoutViewCard1.TextLocation = DevExpress.Utils.Locations.[Default]
        '
        'grdSecureMessages
        '
        Me.grdSecureMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSecureMessages.ExternalRepository = Me.PersistentRepository1
        Me.grdSecureMessages.Location = New System.Drawing.Point(0, 0)
        Me.grdSecureMessages.MainView = Me.gvSecureMessages
        Me.grdSecureMessages.MenuManager = Me.RibbonControl2
        Me.grdSecureMessages.Name = "grdSecureMessages"
        Me.grdSecureMessages.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnOpenSecureMessage, Me.repobtnArchive})
        Me.grdSecureMessages.Size = New System.Drawing.Size(170, 533)
        Me.grdSecureMessages.TabIndex = 1
        Me.grdSecureMessages.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSecureMessages})
        '
        'gvSecureMessages
        '
        Me.gvSecureMessages.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFilePath, Me.colFileName, Me.colOpenFile, Me.colArchive})
        Me.gvSecureMessages.GridControl = Me.grdSecureMessages
        Me.gvSecureMessages.Name = "gvSecureMessages"
        Me.gvSecureMessages.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSecureMessages.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSecureMessages.OptionsCustomization.AllowColumnMoving = False
        Me.gvSecureMessages.OptionsCustomization.AllowColumnResizing = False
        Me.gvSecureMessages.OptionsCustomization.AllowFilter = False
        Me.gvSecureMessages.OptionsCustomization.AllowGroup = False
        Me.gvSecureMessages.OptionsDetail.EnableMasterViewMode = False
        Me.gvSecureMessages.OptionsMenu.EnableColumnMenu = False
        Me.gvSecureMessages.OptionsView.AllowHtmlDrawHeaders = True
        Me.gvSecureMessages.OptionsView.AutoCalcPreviewLineCount = True
        Me.gvSecureMessages.OptionsView.EnableAppearanceEvenRow = True
        Me.gvSecureMessages.OptionsView.EnableAppearanceOddRow = True
        Me.gvSecureMessages.OptionsView.RowAutoHeight = True
        Me.gvSecureMessages.OptionsView.ShowColumnHeaders = False
        Me.gvSecureMessages.OptionsView.ShowDetailButtons = False
        Me.gvSecureMessages.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvSecureMessages.OptionsView.ShowGroupPanel = False
        '
        'colFilePath
        '
        Me.colFilePath.Caption = "FilePath"
        Me.colFilePath.FieldName = "FilePath"
        Me.colFilePath.Name = "colFilePath"
        '
        'colFileName
        '
        Me.colFileName.AppearanceCell.Options.UseTextOptions = True
        Me.colFileName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colFileName.Caption = "File Name"
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.OptionsColumn.AllowEdit = False
        Me.colFileName.Visible = True
        Me.colFileName.VisibleIndex = 0
        Me.colFileName.Width = 87
        '
        'colOpenFile
        '
        Me.colOpenFile.Caption = "Open"
        Me.colOpenFile.ColumnEdit = Me.btnOpenSecureMessage
        Me.colOpenFile.Image = My.Resources.Resources.folder_next_16
        Me.colOpenFile.MaxWidth = 30
        Me.colOpenFile.MinWidth = 30
        Me.colOpenFile.Name = "colOpenFile"
        Me.colOpenFile.ToolTip = "Open file..."
        Me.colOpenFile.Visible = True
        Me.colOpenFile.VisibleIndex = 1
        Me.colOpenFile.Width = 30
        '
        'btnOpenSecureMessage
        '
        Me.btnOpenSecureMessage.AutoHeight = False
        toolTipTitleItem34.Appearance.Options.UseImage = True
        toolTipTitleItem34.Text = "Open:"
        toolTipItem33.LeftIndent = 6
        toolTipItem33.Text = "Open the incoming file in the Letter Editor or HL7 Viewer"
        superToolTip33.Items.Add(toolTipTitleItem34)
        superToolTip33.Items.Add(toolTipItem33)
        Me.btnOpenSecureMessage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject129, "", Nothing, superToolTip33, True)})
        Me.btnOpenSecureMessage.Name = "btnOpenSecureMessage"
        Me.btnOpenSecureMessage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colArchive
        '
        Me.colArchive.Caption = "Archive"
        Me.colArchive.ColumnEdit = Me.repobtnArchive
        Me.colArchive.MaxWidth = 30
        Me.colArchive.MinWidth = 30
        Me.colArchive.Name = "colArchive"
        Me.colArchive.ToolTip = "Archive file..."
        Me.colArchive.Visible = True
        Me.colArchive.VisibleIndex = 2
        Me.colArchive.Width = 30
        '
        'repobtnArchive
        '
        Me.repobtnArchive.AutoHeight = False
        Me.repobtnArchive.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete), serializableAppearanceObject130, "", Nothing, Nothing, True)})
        Me.repobtnArchive.Name = "repobtnArchive"
        Me.repobtnArchive.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'schLayoutControl
        '
        Me.schLayoutControl.Controls.Add(Me.schAppointments)
        Me.schLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.schLayoutControl.Location = New System.Drawing.Point(0, 146)
        Me.schLayoutControl.Name = "schLayoutControl"
        Me.schLayoutControl.Root = Me.schedulerLayoutControlGroup
        Me.schLayoutControl.Size = New System.Drawing.Size(2432, 1017)
        Me.schLayoutControl.TabIndex = 14
        Me.schLayoutControl.Text = "LayoutControl1"
        '
        'schedulerLayoutControlGroup
        '
        Me.schedulerLayoutControlGroup.CustomizationFormText = "Root"
        Me.schedulerLayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.schedulerLayoutControlGroup.GroupBordersVisible = False
        Me.schedulerLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.PracBtnGrp})
        Me.schedulerLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.schedulerLayoutControlGroup.Name = "Root"
        Me.schedulerLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.schedulerLayoutControlGroup.Size = New System.Drawing.Size(2432, 1017)
        Me.schedulerLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.schAppointments
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(2430, 930)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'PracBtnGrp
        '
        Me.PracBtnGrp.CustomizationFormText = "PracBtnGrp"
        Me.PracBtnGrp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1})
        Me.PracBtnGrp.Location = New System.Drawing.Point(0, 930)
        Me.PracBtnGrp.Name = "PracBtnGrp"
        Me.PracBtnGrp.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.PracBtnGrp.Size = New System.Drawing.Size(2430, 85)
        Me.PracBtnGrp.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(2420, 75)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SchedulerBarController1
        '
        Me.SchedulerBarController1.BarItems.Add(Me.OpenScheduleItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SaveScheduleItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.PrintItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NewAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NewRecurringAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewBackwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewForwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GotoTodayItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomInItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomOutItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToDayViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToMonthViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByDateItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByResourceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeScaleWidthItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditAppointmentQueryItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditOccurrenceUICommandItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.EditSeriesUICommandItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteAppointmentsItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteOccurrenceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.DeleteSeriesItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SplitAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentStatusItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentLabelItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ToggleRecurrenceItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeAppointmentReminderItem1)
        Me.SchedulerBarController1.Control = Me.schAppointments
        '
        'ImagesRedNumeric
        '
        Me.ImagesRedNumeric.ImageStream = CType(resources.GetObject("ImagesRedNumeric.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImagesRedNumeric.Images.SetKeyName(0, "red01.png")
        Me.ImagesRedNumeric.Images.SetKeyName(1, "red02.png")
        Me.ImagesRedNumeric.Images.SetKeyName(2, "red03.png")
        Me.ImagesRedNumeric.Images.SetKeyName(3, "red04.png")
        Me.ImagesRedNumeric.Images.SetKeyName(4, "red05.png")
        Me.ImagesRedNumeric.Images.SetKeyName(5, "red06.png")
        Me.ImagesRedNumeric.Images.SetKeyName(6, "red07.png")
        Me.ImagesRedNumeric.Images.SetKeyName(7, "red08.png")
        Me.ImagesRedNumeric.Images.SetKeyName(8, "red09.png")
        Me.ImagesRedNumeric.Images.SetKeyName(9, "red10.png")
        '
        'AppointmentBookView
        '
        Me.ClientSize = New System.Drawing.Size(2645, 1163)
        Me.Controls.Add(Me.schLayoutControl)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.dockPanelIncomingMessages)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Controls.Add(Me.RibbonControl2)
        Me.Name = "AppointmentBookView"
        Me.Ribbon = Me.RibbonControl2
        Me.Text = "Appointments"
        CType(Me.lueOnlineBookingStatusID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colOnlineBookingStatusID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.schAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdWaitList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpCollWaitingList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvWaitList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddDayOfWeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddTimeOfDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddWaitingListNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitioners, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitionerID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCreateAppointment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCreateAppointmentDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveClientDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPhoneDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClientDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourcesCheckedListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAvailableOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNotepad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvNotepad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNoteDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AvailableHoursSchedulerStorage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerRight.ResumeLayout(False)
        Me.dockPanelQuickView.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.grdAppointmentsQuickview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointmentsQuickview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClientNameLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockPanelWaitingList.ResumeLayout(False)
        Me.dockPanelWaitingList_Container.ResumeLayout(False)
        CType(Me.chkShowFilterRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockPanelTasks.ResumeLayout(False)
        Me.ControlContainer2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdClientTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repobtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repobtnOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoLUClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoLUUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoCCBEUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMyTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMyTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockPanelPractitioners.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        Me.dockPanelNotes.ResumeLayout(False)
        Me.dockPanelNotes_Container.ResumeLayout(False)
        Me.dockPanelIncomingMessages.ResumeLayout(False)
        Me.ControlContainer3.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.grdIncomingSMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuIncomingSMS.ResumeLayout(False)
        CType(Me.gvIncomingSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.grdOnlineBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOnlineBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colOnlineBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAppointmentGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAppointmentTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAppointmentEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colLocationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPractitionerID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colHash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSecureMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSecureMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOpenSecureMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repobtnArchive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.schLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.schLayoutControl.ResumeLayout(False)
        CType(Me.schedulerLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PracBtnGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagesRedNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
