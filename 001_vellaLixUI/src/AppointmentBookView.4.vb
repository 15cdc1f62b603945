#Region " Imports "

Imports System.Timers
Imports System.Threading
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

#End Region

#Region " vellaLix.AppointmentBookView "

Namespace vellaLix.UI

    Partial Public Class AppointmentBookView
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " AppointmentBookView "

        Private Sub InitializeComponentPart3()

            Dim MouseOverPreviewOptions5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim MouseOverPreviewOptions6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim MouseOverPreviewOptions7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim MouseOverPreviewOptions8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
            Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
            Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
            Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
            Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
            Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
            '
            'hideContainerRight
            '
            Me.hideContainerRight.Size = New System.Drawing.Size(26, 1017)
            '
            'dockPanelQuickView
            '
            Me.dockPanelQuickView.Controls.Add(Me.DockPanel1_Container)
            Me.dockPanelQuickView.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelQuickView.ID = New System.Guid("2a2d5b86-abba-4c59-b2f1-430809f3621b")
            Me.dockPanelQuickView.ImageIndex = 11
            Me.dockPanelQuickView.Location = New System.Drawing.Point(803, 143)
            Me.dockPanelQuickView.Name = "dockPanelQuickView"
            Me.dockPanelQuickView.Options.ShowCloseButton = False
            Me.dockPanelQuickView.Options.ShowMaximizeButton = False
            Me.dockPanelQuickView.OriginalSize = New System.Drawing.Size(175, 200)
            Me.dockPanelQuickView.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelQuickView.SavedIndex = 0
            Me.dockPanelQuickView.Size = New System.Drawing.Size(175, 720)
            Me.dockPanelQuickView.Text = "Quick View"
            Me.dockPanelQuickView.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            '
            'DockPanel1_Container
            '
            Me.DockPanel1_Container.Controls.Add(Me.grdAppointmentsQuickview)
            Me.DockPanel1_Container.Location = New System.Drawing.Point(5, 24)
            Me.DockPanel1_Container.Name = "DockPanel1_Container"
            Me.DockPanel1_Container.Size = New System.Drawing.Size(166, 692)
            Me.DockPanel1_Container.TabIndex = 0
            '
            'grdAppointmentsQuickview
            '
            Me.grdAppointmentsQuickview.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdAppointmentsQuickview.Location = New System.Drawing.Point(0, 0)
            Me.grdAppointmentsQuickview.MainView = Me.gvAppointmentsQuickview
            Me.grdAppointmentsQuickview.Name = "grdAppointmentsQuickview"
            Me.grdAppointmentsQuickview.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddStartTime, Me.ddClientNameLink})
            Me.grdAppointmentsQuickview.Size = New System.Drawing.Size(166, 692)
            Me.grdAppointmentsQuickview.TabIndex = 15
            Me.grdAppointmentsQuickview.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointmentsQuickview})
            '
            'gvAppointmentsQuickview
            '
            Me.gvAppointmentsQuickview.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentStartTime, Me.colClientFirstLastName, Me.colClientID})
            Me.gvAppointmentsQuickview.GridControl = Me.grdAppointmentsQuickview
            Me.gvAppointmentsQuickview.Name = "gvAppointmentsQuickview"
            Me.gvAppointmentsQuickview.OptionsCustomization.AllowColumnMoving = False
            Me.gvAppointmentsQuickview.OptionsCustomization.AllowColumnResizing = False
            Me.gvAppointmentsQuickview.OptionsCustomization.AllowFilter = False
            Me.gvAppointmentsQuickview.OptionsCustomization.AllowGroup = False
            Me.gvAppointmentsQuickview.OptionsDetail.AllowZoomDetail = False
            Me.gvAppointmentsQuickview.OptionsDetail.EnableMasterViewMode = False
            Me.gvAppointmentsQuickview.OptionsDetail.ShowDetailTabs = False
            Me.gvAppointmentsQuickview.OptionsDetail.SmartDetailExpand = False
            Me.gvAppointmentsQuickview.OptionsMenu.EnableColumnMenu = False
            Me.gvAppointmentsQuickview.OptionsMenu.EnableFooterMenu = False
            Me.gvAppointmentsQuickview.OptionsMenu.EnableGroupPanelMenu = False
            Me.gvAppointmentsQuickview.OptionsView.ShowColumnHeaders = False
            Me.gvAppointmentsQuickview.OptionsView.ShowGroupPanel = False
            Me.gvAppointmentsQuickview.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
            Me.gvAppointmentsQuickview.OptionsView.ShowIndicator = False
            Me.gvAppointmentsQuickview.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
            '
            'colAppointmentStartTime
            '
            Me.colAppointmentStartTime.Caption = "Time"
            Me.colAppointmentStartTime.ColumnEdit = Me.ddStartTime
            Me.colAppointmentStartTime.FieldName = "Start"
            Me.colAppointmentStartTime.Name = "colAppointmentStartTime"
            Me.colAppointmentStartTime.Visible = True
            Me.colAppointmentStartTime.VisibleIndex = 0
            Me.colAppointmentStartTime.Width = 43
            '
            'ddStartTime
            '
            Me.ddStartTime.AutoHeight = False
            Me.ddStartTime.DisplayFormat.FormatString = "h:mm tt"
            Me.ddStartTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.ddStartTime.Name = "ddStartTime"
            Me.ddStartTime.ReadOnly = True
            '
            'colClientFirstLastName
            '
            Me.colClientFirstLastName.Caption = "Client"
            Me.colClientFirstLastName.ColumnEdit = Me.ddClientNameLink
            Me.colClientFirstLastName.FieldName = "Subject"
            Me.colClientFirstLastName.Name = "colClientFirstLastName"
            Me.colClientFirstLastName.Visible = True
            Me.colClientFirstLastName.VisibleIndex = 1
            Me.colClientFirstLastName.Width = 91
            '
            'ddClientNameLink
            '
            Me.ddClientNameLink.AutoHeight = False
            Me.ddClientNameLink.Name = "ddClientNameLink"
            Me.ddClientNameLink.SingleClick = True
            '
            'colClientID
            '
            Me.colClientID.Caption = "GridColumn1"
            Me.colClientID.FieldName = "CustomFields.Item(""ClientGUID"")"
            Me.colClientID.Name = "colClientID"
            '
            'dockPanelWaitingList
            '
            Me.dockPanelWaitingList.Controls.Add(Me.dockPanelWaitingList_Container)
            Me.dockPanelWaitingList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelWaitingList.ID = New System.Guid("6dfb4bf7-03d5-4a12-82ed-05bc9cf83b56")
            Me.dockPanelWaitingList.ImageIndex = 16
            Me.dockPanelWaitingList.Location = New System.Drawing.Point(314, 143)
            Me.dockPanelWaitingList.Name = "dockPanelWaitingList"
            Me.dockPanelWaitingList.Options.ShowCloseButton = False
            Me.dockPanelWaitingList.OriginalSize = New System.Drawing.Size(664, 200)
            Me.dockPanelWaitingList.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelWaitingList.SavedIndex = 0
            Me.dockPanelWaitingList.Size = New System.Drawing.Size(664, 720)
            Me.dockPanelWaitingList.Text = "Waiting List"
            Me.dockPanelWaitingList.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            '
            'dockPanelWaitingList_Container
            '
            Me.dockPanelWaitingList_Container.Controls.Add(Me.grdWaitList)
            Me.dockPanelWaitingList_Container.Controls.Add(Me.chkShowFilterRow)
            Me.dockPanelWaitingList_Container.Controls.Add(Me.btnPrintWaitingList)
            Me.dockPanelWaitingList_Container.Location = New System.Drawing.Point(5, 24)
            Me.dockPanelWaitingList_Container.Name = "dockPanelWaitingList_Container"
            Me.dockPanelWaitingList_Container.Size = New System.Drawing.Size(655, 692)
            Me.dockPanelWaitingList_Container.TabIndex = 0
            '
            'chkShowFilterRow
            '
            Me.chkShowFilterRow.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.chkShowFilterRow.Location = New System.Drawing.Point(0, 650)
            Me.chkShowFilterRow.MenuManager = Me.RibbonControl2
            Me.chkShowFilterRow.Name = "chkShowFilterRow"
            Me.chkShowFilterRow.Properties.Caption = "Show filter row"
            Me.chkShowFilterRow.Size = New System.Drawing.Size(655, 19)
            Me.chkShowFilterRow.TabIndex = 2
            '
            'btnPrintWaitingList
            '
            Me.btnPrintWaitingList.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.btnPrintWaitingList.Image = My.Resources.Resources.printer_16
            Me.btnPrintWaitingList.Location = New System.Drawing.Point(0, 669)
            Me.btnPrintWaitingList.Name = "btnPrintWaitingList"
            Me.btnPrintWaitingList.Size = New System.Drawing.Size(655, 23)
            Me.btnPrintWaitingList.TabIndex = 1
            Me.btnPrintWaitingList.Text = "Print..."
            '
            'dockPanelTasks
            '
            Me.dockPanelTasks.Controls.Add(Me.ControlContainer2)
            Me.dockPanelTasks.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelTasks.ID = New System.Guid("88245a7a-6e7d-4a3a-9c54-b665caa0a895")
            Me.dockPanelTasks.Image = My.Resources.Resources.cabinet_16
            Me.dockPanelTasks.Location = New System.Drawing.Point(0, 0)
            Me.dockPanelTasks.Name = "dockPanelTasks"
            Me.dockPanelTasks.Options.ShowCloseButton = False
            Me.dockPanelTasks.Options.ShowMaximizeButton = False
            Me.dockPanelTasks.OriginalSize = New System.Drawing.Size(215, 200)
            Me.dockPanelTasks.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelTasks.SavedIndex = 1
            Me.dockPanelTasks.Size = New System.Drawing.Size(215, 720)
            Me.dockPanelTasks.Text = "Tasks"
            Me.dockPanelTasks.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            '
            'ControlContainer2
            '
            Me.ControlContainer2.Controls.Add(Me.SplitContainerControl1)
            Me.ControlContainer2.Controls.Add(Me.btnTaskNew)
            Me.ControlContainer2.Location = New System.Drawing.Point(5, 24)
            Me.ControlContainer2.Name = "ControlContainer2"
            Me.ControlContainer2.Size = New System.Drawing.Size(206, 692)
            Me.ControlContainer2.TabIndex = 0
            '
            'SplitContainerControl1
            '
            Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainerControl1.Horizontal = False
            Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainerControl1.Name = "SplitContainerControl1"
            '
            'SplitContainerControl1.Panel1
            '
            Me.SplitContainerControl1.Panel1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.SplitContainerControl1.Panel1.AppearanceCaption.Options.UseFont = True
            Me.SplitContainerControl1.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
            Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdClientTasks)
            Me.SplitContainerControl1.Panel1.ShowCaption = True
            Me.SplitContainerControl1.Panel1.Text = "Client Tasks"
            '
            'SplitContainerControl1.Panel2
            '
            Me.SplitContainerControl1.Panel2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.SplitContainerControl1.Panel2.AppearanceCaption.Options.UseFont = True
            Me.SplitContainerControl1.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
            Me.SplitContainerControl1.Panel2.CaptionLocation = DevExpress.Utils.Locations.Top
            Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdMyTasks)
            Me.SplitContainerControl1.Panel2.ShowCaption = True
            Me.SplitContainerControl1.Panel2.Tag = ""
            Me.SplitContainerControl1.Panel2.Text = "My Tasks"
            Me.SplitContainerControl1.Size = New System.Drawing.Size(206, 669)
            Me.SplitContainerControl1.SplitterPosition = 257
            Me.SplitContainerControl1.TabIndex = 2
            Me.SplitContainerControl1.Text = "SplitContainerControl1"
            '
            'grdClientTasks
            '
            Me.grdClientTasks.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdClientTasks.ExternalRepository = Me.PersistentRepository1
            Me.grdClientTasks.Location = New System.Drawing.Point(0, 0)
            Me.grdClientTasks.MainView = Me.gvClientTasks
            Me.grdClientTasks.MenuManager = Me.RibbonControl2
            Me.grdClientTasks.Name = "grdClientTasks"
            Me.grdClientTasks.ShowOnlyPredefinedDetails = True
            Me.grdClientTasks.Size = New System.Drawing.Size(202, 234)
            Me.grdClientTasks.TabIndex = 0
            Me.grdClientTasks.ToolTipController = Me.ToolTipController1
            Me.grdClientTasks.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientTasks})
            '
            'PersistentRepository1
            '
            Me.PersistentRepository1.Items.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repobtnDelete, Me.repobtnOpen, Me.repoLUClient, Me.repoLUUser, Me.repoCCBEUsers, Me.repoDate})
            '
            'repobtnDelete
            '
            Me.repobtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.delete_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), MouseOverPreviewOptions5, "Delete record", Nothing, Nothing, True)})
            Me.repobtnDelete.Name = "repobtnDelete"
            Me.repobtnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            '
            'repobtnOpen
            '
            Me.repobtnOpen.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), MouseOverPreviewOptions6, "Open record", Nothing, Nothing, True)})
            Me.repobtnOpen.Name = "repobtnOpen"
            Me.repobtnOpen.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            '
            'repoLUClient
            '
            Me.repoLUClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), MouseOverPreviewOptions7, "", Nothing, Nothing, True)})
            Me.repoLUClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", 100, "Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", 100, "Name")})
            Me.repoLUClient.Name = "repoLUClient"
            Me.repoLUClient.NullText = ""
            '
            'repoLUUser
            '
            Me.repoLUUser.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.repoLUUser.Name = "repoLUUser"
            Me.repoLUUser.NullText = ""
            '
            'repoCCBEUsers
            '
            Me.repoCCBEUsers.AutoHeight = False
            Me.repoCCBEUsers.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.repoCCBEUsers.DisplayMember = "UserFirstLastName"
            Me.repoCCBEUsers.ForceUpdateEditValue = DevExpress.Utils.DefaultBoolean.[True]
            Me.repoCCBEUsers.Name = "repoCCBEUsers"
            Me.repoCCBEUsers.NullValuePrompt = "(Select 1 or more Users)"
            Me.repoCCBEUsers.NullValuePromptShowForEmptyValue = True
            Me.repoCCBEUsers.ValueMember = "UserID"
            '
            'repoDate
            '
            Me.repoDate.AutoHeight = False
            Me.repoDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            '
            'repoDate.CalendarTimeProperties
            '
            Me.repoDate.CalendarTimeProperties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.repoDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.repoDate.CalendarTimeProperties.NullValuePrompt = "No Date Set"
            Me.repoDate.CalendarTimeProperties.NullValuePromptShowForEmptyValue = True
            Me.repoDate.Name = "repoDate"
            Me.repoDate.NullValuePrompt = "No Date Set"
            Me.repoDate.NullValuePromptShowForEmptyValue = True
            '
            'gvClientTasks
            '
            Me.gvClientTasks.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskGUID, Me.colDateDue, Me.colClient, Me.colTaskEdit, Me.colTaskDelete, Me.colUserIDs, Me.colMessage})
            Me.gvClientTasks.GridControl = Me.grdClientTasks
            Me.gvClientTasks.Images = Me.ImageCollection1
            Me.gvClientTasks.Name = "gvClientTasks"
            Me.gvClientTasks.OptionsCustomization.AllowFilter = False
            Me.gvClientTasks.OptionsCustomization.AllowGroup = False
            Me.gvClientTasks.OptionsFilter.AllowColumnMRUFilterList = False
            Me.gvClientTasks.OptionsFilter.AllowFilterEditor = False
            Me.gvClientTasks.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            Me.gvClientTasks.OptionsView.ShowGroupPanel = False
            '
            'colTaskGUID
            '
            Me.colTaskGUID.Caption = "TaskGUID"
            Me.colTaskGUID.FieldName = "TaskGUID"
            Me.colTaskGUID.Name = "colTaskGUID"
            '
            'colDateDue
            '
            Me.colDateDue.Caption = "Due"
            Me.colDateDue.ColumnEdit = Me.repoDate
            Me.colDateDue.FieldName = "DateDue"
            Me.colDateDue.ImageIndex = 11
            Me.colDateDue.Name = "colDateDue"
            Me.colDateDue.OptionsColumn.AllowEdit = False
            Me.colDateDue.Visible = True
            Me.colDateDue.VisibleIndex = 0
            '
            'colClient
            '
            Me.colClient.Caption = "Client"
            Me.colClient.ColumnEdit = Me.repoLUClient
            Me.colClient.FieldName = "Client!Key"
            Me.colClient.ImageIndex = 12
            Me.colClient.Name = "colClient"
            Me.colClient.OptionsColumn.AllowEdit = False
            Me.colClient.Visible = True
            Me.colClient.VisibleIndex = 1
            '
            'colTaskEdit
            '
            Me.colTaskEdit.ColumnEdit = Me.repobtnOpen
            Me.colTaskEdit.MaxWidth = 25
            Me.colTaskEdit.MinWidth = 25
            Me.colTaskEdit.Name = "colTaskEdit"
            Me.colTaskEdit.OptionsFilter.AllowFilter = False
            Me.colTaskEdit.ToolTip = "Edit Task"
            Me.colTaskEdit.Visible = True
            Me.colTaskEdit.VisibleIndex = 2
            Me.colTaskEdit.Width = 25
            '
            'colTaskDelete
            '
            Me.colTaskDelete.ColumnEdit = Me.repobtnDelete
            Me.colTaskDelete.MaxWidth = 25
            Me.colTaskDelete.MinWidth = 25
            Me.colTaskDelete.Name = "colTaskDelete"
            Me.colTaskDelete.OptionsFilter.AllowFilter = False
            Me.colTaskDelete.ToolTip = "Delete Task"
            Me.colTaskDelete.Visible = True
            Me.colTaskDelete.VisibleIndex = 3
            Me.colTaskDelete.Width = 25
            '
            'colUserIDs
            '
            Me.colUserIDs.Caption = "Users"
            Me.colUserIDs.FieldName = "UserIDs"
            Me.colUserIDs.Name = "colUserIDs"
            '
            'colMessage
            '
            Me.colMessage.Caption = "Message"
            Me.colMessage.FieldName = "Message"
            Me.colMessage.Name = "colMessage"
            '
            'grdMyTasks
            '
            Me.grdMyTasks.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdMyTasks.ExternalRepository = Me.PersistentRepository1
            Me.grdMyTasks.Location = New System.Drawing.Point(0, 0)
            Me.grdMyTasks.MainView = Me.gvMyTasks
            Me.grdMyTasks.MenuManager = Me.RibbonControl2
            Me.grdMyTasks.Name = "grdMyTasks"
            Me.grdMyTasks.ShowOnlyPredefinedDetails = True
            Me.grdMyTasks.Size = New System.Drawing.Size(202, 377)
            Me.grdMyTasks.TabIndex = 0
            Me.grdMyTasks.ToolTipController = Me.ToolTipController1
            Me.grdMyTasks.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMyTasks})
            '
            'gvMyTasks
            '
            Me.gvMyTasks.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMyTaskGUID, Me.colMyDateDue, Me.colMyClient, Me.colMyEdit, Me.colMyDelete, Me.colMyUsers, Me.colMyMessage})
            Me.gvMyTasks.GridControl = Me.grdMyTasks
            Me.gvMyTasks.Images = Me.ImageCollection1
            Me.gvMyTasks.Name = "gvMyTasks"
            Me.gvMyTasks.OptionsCustomization.AllowFilter = False
            Me.gvMyTasks.OptionsCustomization.AllowGroup = False
            Me.gvMyTasks.OptionsCustomization.AllowRowSizing = True
            Me.gvMyTasks.OptionsFilter.AllowColumnMRUFilterList = False
            Me.gvMyTasks.OptionsView.RowAutoHeight = True
            Me.gvMyTasks.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            Me.gvMyTasks.OptionsView.ShowGroupPanel = False
            '
            'colMyTaskGUID
            '
            Me.colMyTaskGUID.Caption = "TaskGUID"
            Me.colMyTaskGUID.FieldName = "TaskGUID"
            Me.colMyTaskGUID.Name = "colMyTaskGUID"
            '
            'colMyDateDue
            '
            Me.colMyDateDue.Caption = "Due"
            Me.colMyDateDue.ColumnEdit = Me.repoDate
            Me.colMyDateDue.FieldName = "DateDue"
            Me.colMyDateDue.ImageIndex = 11
            Me.colMyDateDue.Name = "colMyDateDue"
            Me.colMyDateDue.OptionsColumn.AllowEdit = False
            Me.colMyDateDue.OptionsFilter.AllowAutoFilter = False
            Me.colMyDateDue.OptionsFilter.AllowFilter = False
            Me.colMyDateDue.Visible = True
            Me.colMyDateDue.VisibleIndex = 0
            '
            'colMyClient
            '
            Me.colMyClient.Caption = "Client"
            Me.colMyClient.FieldName = "Client!Key"
            Me.colMyClient.ImageIndex = 12
            Me.colMyClient.Name = "colMyClient"
            Me.colMyClient.OptionsColumn.AllowEdit = False
            Me.colMyClient.OptionsFilter.AllowAutoFilter = False
            Me.colMyClient.OptionsFilter.AllowFilter = False
            '
            'colMyEdit
            '
            Me.colMyEdit.ColumnEdit = Me.repobtnOpen
            Me.colMyEdit.MaxWidth = 25
            Me.colMyEdit.MinWidth = 25
            Me.colMyEdit.Name = "colMyEdit"
            Me.colMyEdit.OptionsFilter.AllowFilter = False
            Me.colMyEdit.ToolTip = "Edit Task"
            Me.colMyEdit.Visible = True
            Me.colMyEdit.VisibleIndex = 2
            Me.colMyEdit.Width = 25
            '
            'colMyDelete
            '
            Me.colMyDelete.ColumnEdit = Me.repobtnDelete
            Me.colMyDelete.MaxWidth = 25
            Me.colMyDelete.MinWidth = 25
            Me.colMyDelete.Name = "colMyDelete"
            Me.colMyDelete.OptionsFilter.AllowFilter = False
            Me.colMyDelete.ToolTip = "Delete Task"
            Me.colMyDelete.Visible = True
            Me.colMyDelete.VisibleIndex = 3
            Me.colMyDelete.Width = 25
            '
            'colMyUsers
            '
            Me.colMyUsers.Caption = "Users"
            Me.colMyUsers.FieldName = "UserIDs"
            Me.colMyUsers.Name = "colMyUsers"
            '
            'colMyMessage
            '
            Me.colMyMessage.Caption = "Message"
            Me.colMyMessage.FieldName = "Message"
            Me.colMyMessage.ImageIndex = 9
            Me.colMyMessage.Name = "colMyMessage"
            Me.colMyMessage.Visible = True
            Me.colMyMessage.VisibleIndex = 1
            '
            'btnTaskNew
            '
            Me.btnTaskNew.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.btnTaskNew.Image = My.Resources.Resources.cabinet_16
            Me.btnTaskNew.Location = New System.Drawing.Point(0, 669)
            Me.btnTaskNew.Name = "btnTaskNew"
            Me.btnTaskNew.Size = New System.Drawing.Size(206, 23)
            Me.btnTaskNew.TabIndex = 1
            Me.btnTaskNew.Text = "New Task..."
            '
            'dockPanelPractitioners
            '
            Me.dockPanelPractitioners.Controls.Add(Me.ControlContainer1)
            Me.dockPanelPractitioners.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelPractitioners.ID = New System.Guid("9a051c6c-3260-4a64-9be8-30f418e2504b")
            Me.dockPanelPractitioners.ImageIndex = 13
            Me.dockPanelPractitioners.Location = New System.Drawing.Point(0, 0)
            Me.dockPanelPractitioners.Name = "dockPanelPractitioners"
            Me.dockPanelPractitioners.Options.ShowCloseButton = False
            Me.dockPanelPractitioners.Options.ShowMaximizeButton = False
            Me.dockPanelPractitioners.OriginalSize = New System.Drawing.Size(153, 200)
            Me.dockPanelPractitioners.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelPractitioners.SavedIndex = 0
            Me.dockPanelPractitioners.Size = New System.Drawing.Size(153, 720)
            Me.dockPanelPractitioners.Text = "Calendars"
            Me.dockPanelPractitioners.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            '
            'ControlContainer1
            '
            Me.ControlContainer1.Controls.Add(Me.ResourcesCheckedListBoxControl1)
            Me.ControlContainer1.Controls.Add(Me.chkShowAvailableOnly)
            Me.ControlContainer1.Location = New System.Drawing.Point(5, 24)
            Me.ControlContainer1.Name = "ControlContainer1"
            Me.ControlContainer1.Size = New System.Drawing.Size(144, 692)
            Me.ControlContainer1.TabIndex = 0
            '
            'dockPanelNotes
            '
            Me.dockPanelNotes.Controls.Add(Me.dockPanelNotes_Container)
            Me.dockPanelNotes.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelNotes.ID = New System.Guid("d6d3517c-ceab-47c0-b4cb-fe66a9dda227")
            Me.dockPanelNotes.ImageIndex = 9
            Me.dockPanelNotes.Location = New System.Drawing.Point(0, 0)
            Me.dockPanelNotes.Name = "dockPanelNotes"
            Me.dockPanelNotes.Options.ShowCloseButton = False
            Me.dockPanelNotes.Options.ShowMaximizeButton = False
            Me.dockPanelNotes.OriginalSize = New System.Drawing.Size(150, 200)
            Me.dockPanelNotes.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelNotes.SavedIndex = 0
            Me.dockPanelNotes.Size = New System.Drawing.Size(150, 720)
            Me.dockPanelNotes.Text = "Notes"
            Me.dockPanelNotes.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
            '
            'dockPanelNotes_Container
            '
            Me.dockPanelNotes_Container.Controls.Add(Me.grdNotepad)
            Me.dockPanelNotes_Container.Controls.Add(Me.btnNewNote)
            Me.dockPanelNotes_Container.Location = New System.Drawing.Point(5, 24)
            Me.dockPanelNotes_Container.Name = "dockPanelNotes_Container"
            Me.dockPanelNotes_Container.Size = New System.Drawing.Size(141, 692)
            Me.dockPanelNotes_Container.TabIndex = 0
            '
            'dockPanelIncomingMessages
            '
            Me.dockPanelIncomingMessages.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.dockPanelIncomingMessages.Appearance.ForeColor = System.Drawing.Color.Black
            Me.dockPanelIncomingMessages.Appearance.Options.UseFont = True
            Me.dockPanelIncomingMessages.Appearance.Options.UseForeColor = True
            Me.dockPanelIncomingMessages.Controls.Add(Me.ControlContainer3)
            Me.dockPanelIncomingMessages.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
            Me.dockPanelIncomingMessages.ID = New System.Guid("58da7962-d5d0-41c3-bbe2-daabeb2bf2f4")
            Me.dockPanelIncomingMessages.Location = New System.Drawing.Point(2432, 146)
            Me.dockPanelIncomingMessages.Name = "dockPanelIncomingMessages"
            Me.dockPanelIncomingMessages.OriginalSize = New System.Drawing.Size(187, 200)
            Me.dockPanelIncomingMessages.Size = New System.Drawing.Size(187, 1017)
            Me.dockPanelIncomingMessages.Text = "Incoming Messages"
            '
            'ControlContainer3
            '
            Me.ControlContainer3.Controls.Add(Me.SplitContainerControl2)
            Me.ControlContainer3.Location = New System.Drawing.Point(5, 38)
            Me.ControlContainer3.Name = "ControlContainer3"
            Me.ControlContainer3.Size = New System.Drawing.Size(178, 975)
            Me.ControlContainer3.TabIndex = 0
            '
            'SplitContainerControl2
            '
            Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
            Me.SplitContainerControl2.Horizontal = False
            Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainerControl2.Name = "SplitContainerControl2"
            '
            'SplitContainerControl2.Panel1
            '
            Me.SplitContainerControl2.Panel1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.SplitContainerControl2.Panel1.AppearanceCaption.ForeColor = System.Drawing.Color.Black
            Me.SplitContainerControl2.Panel1.AppearanceCaption.Options.UseFont = True
            Me.SplitContainerControl2.Panel1.AppearanceCaption.Options.UseForeColor = True
            Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
            Me.SplitContainerControl2.Panel1.Controls.Add(Me.grdIncomingSMS)
            Me.SplitContainerControl2.Panel1.ShowCaption = True
            Me.SplitContainerControl2.Panel1.Text = "SMS Messages"
            '
            'SplitContainerControl2.Panel2
            '
            Me.SplitContainerControl2.Panel2.AppearanceCaption.Options.UseTextOptions = True
            Me.SplitContainerControl2.Panel2.AppearanceCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
            Me.SplitContainerControl2.Panel2.Controls.Add(Me.SplitContainerControl3)
            Me.SplitContainerControl2.ShowCaption = True
            Me.SplitContainerControl2.Size = New System.Drawing.Size(178, 975)
            Me.SplitContainerControl2.SplitterPosition = 403
            Me.SplitContainerControl2.TabIndex = 1
            Me.SplitContainerControl2.Text = "SplitContainerControl2"
            '
            'grdIncomingSMS
            '
            Me.grdIncomingSMS.ContextMenuStrip = Me.mnuIncomingSMS
            Me.grdIncomingSMS.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdIncomingSMS.ExternalRepository = Me.PersistentRepository1
            Me.grdIncomingSMS.Location = New System.Drawing.Point(0, 0)
            Me.grdIncomingSMS.MainView = Me.gvIncomingSMS
            Me.grdIncomingSMS.MenuManager = Me.RibbonControl2
            Me.grdIncomingSMS.Name = "grdIncomingSMS"
            Me.grdIncomingSMS.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemRichTextEdit1, Me.btnCompleted})
            Me.grdIncomingSMS.ShowOnlyPredefinedDetails = True
            Me.grdIncomingSMS.Size = New System.Drawing.Size(174, 380)
            Me.grdIncomingSMS.TabIndex = 0
            Me.grdIncomingSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIncomingSMS})
            '
            'mnuIncomingSMS
            '
            Me.mnuIncomingSMS.ImageScalingSize = New System.Drawing.Size(40, 40)
            Me.mnuIncomingSMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarkAsCompletedToolStripMenuItem})
            Me.mnuIncomingSMS.Name = "mnuIncomingSMS"
            Me.mnuIncomingSMS.ShowImageMargin = False
            Me.mnuIncomingSMS.Size = New System.Drawing.Size(153, 26)
            '
            'MarkAsCompletedToolStripMenuItem
            '
            Me.MarkAsCompletedToolStripMenuItem.Name = "MarkAsCompletedToolStripMenuItem"
            Me.MarkAsCompletedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
            Me.MarkAsCompletedToolStripMenuItem.Text = "Mark as Completed"
            '
            'gvIncomingSMS
            '
            Me.gvIncomingSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskGUIDS, Me.colMessageS, Me.colProcessed})
            Me.gvIncomingSMS.GridControl = Me.grdIncomingSMS
            Me.gvIncomingSMS.Name = "gvIncomingSMS"
            Me.gvIncomingSMS.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.gvIncomingSMS.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.gvIncomingSMS.OptionsCustomization.AllowColumnMoving = False
            Me.gvIncomingSMS.OptionsCustomization.AllowColumnResizing = False
            Me.gvIncomingSMS.OptionsCustomization.AllowFilter = False
            Me.gvIncomingSMS.OptionsCustomization.AllowGroup = False
            Me.gvIncomingSMS.OptionsDetail.EnableMasterViewMode = False
            Me.gvIncomingSMS.OptionsMenu.EnableColumnMenu = False
            Me.gvIncomingSMS.OptionsView.AllowHtmlDrawHeaders = True
            Me.gvIncomingSMS.OptionsView.AutoCalcPreviewLineCount = True
            Me.gvIncomingSMS.OptionsView.EnableAppearanceEvenRow = True
            Me.gvIncomingSMS.OptionsView.EnableAppearanceOddRow = True
            Me.gvIncomingSMS.OptionsView.RowAutoHeight = True
            Me.gvIncomingSMS.OptionsView.ShowColumnHeaders = False
            Me.gvIncomingSMS.OptionsView.ShowDetailButtons = False
            Me.gvIncomingSMS.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            Me.gvIncomingSMS.OptionsView.ShowGroupPanel = False
            '
            'colTaskGUIDS
            '
            Me.colTaskGUIDS.Caption = "TaskGUID"
            Me.colTaskGUIDS.FieldName = "TaskGUID"
            Me.colTaskGUIDS.Name = "colTaskGUIDS"
            '
            'colMessageS
            '
            Me.colMessageS.AppearanceCell.Options.UseTextOptions = True
            Me.colMessageS.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.colMessageS.Caption = "Message"
            Me.colMessageS.ColumnEdit = Me.RepositoryItemRichTextEdit1
            Me.colMessageS.FieldName = "Message"
            Me.colMessageS.Name = "colMessageS"
            Me.colMessageS.Visible = True
            Me.colMessageS.VisibleIndex = 0
            Me.colMessageS.Width = 87
            '
            'RepositoryItemRichTextEdit1
            '
            Me.RepositoryItemRichTextEdit1.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
            Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
            Me.RepositoryItemRichTextEdit1.OptionsExport.Rtf.ExportTheme = True
            Me.RepositoryItemRichTextEdit1.ReadOnly = True
            Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
            '
            'colProcessed
            '
            Me.colProcessed.Caption = "Completed"
            Me.colProcessed.ColumnEdit = Me.btnCompleted
            Me.colProcessed.MaxWidth = 30
            Me.colProcessed.MinWidth = 30
            Me.colProcessed.Name = "colProcessed"
            Me.colProcessed.Visible = True
            Me.colProcessed.VisibleIndex = 1
            Me.colProcessed.Width = 30
            '
            'btnCompleted
            '
            Me.btnCompleted.AutoHeight = False
            ToolTipTitleItem13.Appearance.Image = My.Resources.Resources.ok_16
            ToolTipTitleItem13.Appearance.Options.UseImage = True
            ToolTipTitleItem13.Image = My.Resources.Resources.ok_16
            ToolTipTitleItem13.Text = "Completed:"
            ToolTipItem8.LeftIndent = 6
            ToolTipItem8.Text = "Clicking this button marks the SMS as 'Completed'.  That is, any actions required" & _
    " to be taken in response to this SMS have been completed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The SMS " & _
    "will be removed from this view after clicking."
            ToolTipTitleItem14.LeftIndent = 6
            ToolTipTitleItem14.Text = "All Incoming SMS messages (past and present) can be viewed in the Incoming SMS Re" & _
    "port."
            SuperToolTip12.Items.Add(ToolTipTitleItem13)
            SuperToolTip12.Items.Add(ToolTipItem8)
            SuperToolTip12.Items.Add(ToolTipTitleItem14)
            Me.btnCompleted.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 25, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.ok_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), MouseOverPreviewOptions8, "", Nothing, SuperToolTip12, True)})
            Me.btnCompleted.Name = "btnCompleted"
            Me.btnCompleted.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            '
            'RepositoryItemTextEdit1
            '
            Me.RepositoryItemTextEdit1.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
            Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
            Me.RepositoryItemTextEdit1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.RepositoryItemTextEdit1.AutoHeight = False
            Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
            Me.RepositoryItemTextEdit1.ReadOnly = True
            '
            'SplitContainerControl3
            '
            Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainerControl3.Horizontal = False
            Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainerControl3.Name = "SplitContainerControl3"
            '
            'SplitContainerControl3.Panel1
            '
            Me.SplitContainerControl3.Panel1.Controls.Add(Me.grdOnlineBookings)
            Me.SplitContainerControl3.Panel1.Text = "Panel1"
            '
            'SplitContainerControl3.Panel2
            '
            Me.SplitContainerControl3.Panel2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.SplitContainerControl3.Panel2.AppearanceCaption.Options.UseFont = True
            Me.SplitContainerControl3.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
            Me.SplitContainerControl3.Panel2.CaptionLocation = DevExpress.Utils.Locations.Top
            Me.SplitContainerControl3.Panel2.Controls.Add(Me.grdSecureMessages)
            Me.SplitContainerControl3.Panel2.ShowCaption = True
            Me.SplitContainerControl3.Panel2.Text = "Secure Messages"
            Me.SplitContainerControl3.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
            Me.SplitContainerControl3.Size = New System.Drawing.Size(174, 556)
            Me.SplitContainerControl3.SplitterPosition = 191
            Me.SplitContainerControl3.TabIndex = 2
            Me.SplitContainerControl3.Text = "SplitContainerControl3"
            '
            'grdOnlineBookings
            '
            Me.grdOnlineBookings.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grdOnlineBookings.ExternalRepository = Me.PersistentRepository1
            Me.grdOnlineBookings.Location = New System.Drawing.Point(0, 0)
            Me.grdOnlineBookings.MainView = Me.gvOnlineBookings
            Me.grdOnlineBookings.MenuManager = Me.RibbonControl2
            Me.grdOnlineBookings.Name = "grdOnlineBookings"
            Me.grdOnlineBookings.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.btnProcess, Me.lueOnlineBookingStatusID})
            Me.grdOnlineBookings.ShowOnlyPredefinedDetails = True
            Me.grdOnlineBookings.Size = New System.Drawing.Size(0, 0)
            Me.grdOnlineBookings.TabIndex = 1
            Me.grdOnlineBookings.ToolTipController = Me.ToolTipController1
            Me.grdOnlineBookings.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOnlineBookings})
            '
            'gvOnlineBookings
            '
            Me.gvOnlineBookings.CardHorzInterval = 0
            Me.gvOnlineBookings.CardMinSize = New System.Drawing.Size(196, 74)
            Me.gvOnlineBookings.CardVertInterval = 0
            Me.gvOnlineBookings.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colOnlineBookingID, Me.colAppointmentGUID, Me.colAppointmentTime, Me.colAppointmentEndTime, Me.colLocationID, Me.colPractitionerID1, Me.colDescription, Me.colOnlineBookingStatusID, Me.colHash, Me.colProcess})
            StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            StyleFormatCondition1.Appearance.Options.UseBackColor = True
            StyleFormatCondition1.Column = Me.colOnlineBookingStatusID
            StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            StyleFormatCondition1.Value1 = 2
            StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
            StyleFormatCondition2.Appearance.Options.UseBackColor = True
            StyleFormatCondition2.Column = Me.colOnlineBookingStatusID
            StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            StyleFormatCondition2.Value1 = 5
            Me.gvOnlineBookings.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
            Me.gvOnlineBookings.GridControl = Me.grdOnlineBookings
            Me.gvOnlineBookings.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colHash, Me.layoutViewField_colAppointmentGUID, Me.layoutViewField_colOnlineBookingID, Me.layoutViewField_colAppointmentEndTime, Me.layoutViewField_colLocationID})
            Me.gvOnlineBookings.Name = "gvOnlineBookings"
            Me.gvOnlineBookings.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.gvOnlineBookings.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
            Me.gvOnlineBookings.OptionsBehavior.AllowExpandCollapse = False
            Me.gvOnlineBookings.OptionsBehavior.AllowRuntimeCustomization = False
            Me.gvOnlineBookings.OptionsCustomization.AllowFilter = False
            Me.gvOnlineBookings.OptionsCustomization.AllowSort = False
            Me.gvOnlineBookings.OptionsCustomization.ShowGroupCardCaptions = False
            Me.gvOnlineBookings.OptionsFilter.AllowColumnMRUFilterList = False
            Me.gvOnlineBookings.OptionsFilter.AllowFilterEditor = False
            Me.gvOnlineBookings.OptionsFilter.AllowFilterIncrementalSearch = False
            Me.gvOnlineBookings.OptionsFind.AllowFindPanel = False
            Me.gvOnlineBookings.OptionsItemText.TextToControlDistance = 0
            Me.gvOnlineBookings.OptionsLayout.Columns.AddNewColumns = False
            Me.gvOnlineBookings.OptionsLayout.Columns.RemoveOldColumns = False
            Me.gvOnlineBookings.OptionsView.AllowHotTrackFields = False
            Me.gvOnlineBookings.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
            Me.gvOnlineBookings.OptionsView.CardsAlignment = DevExpress.XtraGrid.Views.Layout.CardsAlignment.Near
            Me.gvOnlineBookings.OptionsView.ShowCardCaption = False
            Me.gvOnlineBookings.OptionsView.ShowCardExpandButton = False
            Me.gvOnlineBookings.OptionsView.ShowCardFieldBorders = True
            Me.gvOnlineBookings.OptionsView.ShowCardLines = False
            Me.gvOnlineBookings.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            Me.gvOnlineBookings.OptionsView.ShowHeaderPanel = False
            Me.gvOnlineBookings.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Column
            Me.gvOnlineBookings.TemplateCard = Me.LayoutViewCard1
            '
            'colOnlineBookingID
            '
            Me.colOnlineBookingID.FieldName = "OnlineBookingID"
            Me.colOnlineBookingID.LayoutViewField = Me.layoutViewField_colOnlineBookingID
            Me.colOnlineBookingID.Name = "colOnlineBookingID"
            '
            'layoutViewField_colOnlineBookingID
            '
            Me.layoutViewField_colOnlineBookingID.EditorPreferredWidth = 20
            Me.layoutViewField_colOnlineBookingID.Location = New System.Drawing.Point(0, 0)
            Me.layoutViewField_colOnlineBookingID.Name = "layoutViewField_colOnlineBookingID"
            Me.layoutViewField_colOnlineBookingID.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
            Me.layoutViewField_colOnlineBookingID.Size = New System.Drawing.Size(194, 96)
            Me.layoutViewField_colOnlineBookingID.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
            Me.layoutViewField_colOnlineBookingID.TextSize = New System.Drawing.Size(122, 13)
            '
            'colAppointmentGUID
            '
            Me.colAppointmentGUID.FieldName = "AppointmentGUID"
            Me.colAppointmentGUID.LayoutViewField = Me.layoutViewField_colAppointmentGUID
            Me.colAppointmentGUID.Name = "colAppointmentGUID"
            '
            'layoutViewField_colAppointmentGUID
            '
            Me.layoutViewField_colAppointmentGUID.EditorPreferredWidth = 20
            Me.layoutViewField_colAppointmentGUID.Location = New System.Drawing.Point(0, 0)
            Me.layoutViewField_colAppointmentGUID.Name = "layoutViewField_colAppointmentGUID"
            Me.layoutViewField_colAppointmentGUID.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
            Me.layoutViewField_colAppointmentGUID.Size = New System.Drawing.Size(194, 96)
            Me.layoutViewField_colAppointmentGUID.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
            Me.layoutViewField_colAppointmentGUID.TextSize = New System.Drawing.Size(122, 13)
            '
            'colAppointmentTime
            '
            Me.colAppointmentTime.Caption = "Date/Time"
            Me.colAppointmentTime.ColumnEdit = Me.RepositoryItemTextEdit2
            Me.colAppointmentTime.FieldName = "AppointmentTime"
            Me.colAppointmentTime.LayoutViewField = Me.layoutViewField_colAppointmentTime
            Me.colAppointmentTime.Name = "colAppointmentTime"
            Me.colAppointmentTime.OptionsColumn.AllowEdit = False
            '
            'RepositoryItemTextEdit2
            '
            Me.RepositoryItemTextEdit2.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
            Me.RepositoryItemTextEdit2.Appearance.Options.UseTextOptions = True
            Me.RepositoryItemTextEdit2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
            Me.RepositoryItemTextEdit2.AutoHeight = False
            Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
            Me.RepositoryItemTextEdit2.ReadOnly = True
            '
            'layoutViewField_colAppointmentTime
            '
            Me.layoutViewField_colAppointmentTime.EditorPreferredWidth = 173
            Me.layoutViewField_colAppointmentTime.Location = New System.Drawing.Point(0, 24)
            Me.layoutViewField_colAppointmentTime.Name = "layoutViewField_colAppointmentTime"
            Me.layoutViewField_colAppointmentTime.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
            Me.layoutViewField_colAppointmentTime.Size = New System.Drawing.Size(177, 24)
            Me.layoutViewField_colAppointmentTime.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)

        End Sub

#End Region

    End Class

End Namespace

#End Region
