Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_Calendars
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
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCalendarAdmin = New DevExpress.XtraEditors.SimpleButton()
        Me.grpOtherCalendars = New DevExpress.XtraEditors.GroupControl()
        Me.grdOtherCalendars = New DevExpress.XtraGrid.GridControl()
        Me.gvOtherCalendars = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserCalendarViewID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalendarVisibilityPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboUsers = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCalendarVisibilityUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalendarReadOnly2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkReadOnly = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colShowCalendar2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkShowCalendar = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCalendarBackColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colCalendarOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalendarOrderSpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grpMyCalendar = New DevExpress.XtraEditors.GroupControl()
        Me.grdMyCalendar = New DevExpress.XtraGrid.GridControl()
        Me.gvMyCalendar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUserCalendarViewID_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboUsers_MyCalendar = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCalendarVisibilityPractitionerID_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReadonly_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkReadOnly_MyCalendar = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colShowCalendar_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkShowCalendar_My = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCalendarBackColour_My = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboCalendarBackColour_My = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CalendarVisibilityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CalendarVisibilityBindingSource_My = New System.Windows.Forms.BindingSource(Me.components)
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grpOtherCalendars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOtherCalendars.SuspendLayout()
        CType(Me.grdOtherCalendars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOtherCalendars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarOrderSpinEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMyCalendar.SuspendLayout()
        CType(Me.grdMyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUsers_MyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReadOnly_MyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowCalendar_My, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCalendarBackColour_My, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarVisibilityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalendarVisibilityBindingSource_My, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnCalendarAdmin)
        Me.LayoutControl1.Controls.Add(Me.grpOtherCalendars)
        Me.LayoutControl1.Controls.Add(Me.grpMyCalendar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(660, 707)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCalendarAdmin
        '
        Me.btnCalendarAdmin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCalendarAdmin.Location = New System.Drawing.Point(12, 673)
        Me.btnCalendarAdmin.Name = "btnCalendarAdmin"
        Me.btnCalendarAdmin.Size = New System.Drawing.Size(636, 22)
        Me.btnCalendarAdmin.StyleController = Me.LayoutControl1
        Me.btnCalendarAdmin.TabIndex = 2
        Me.btnCalendarAdmin.Text = "Calendar Administration"
        '
        'grpOtherCalendars
        '
        Me.grpOtherCalendars.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOtherCalendars.Controls.Add(Me.grdOtherCalendars)
        Me.grpOtherCalendars.Location = New System.Drawing.Point(12, 373)
        Me.grpOtherCalendars.Name = "grpOtherCalendars"
        Me.grpOtherCalendars.Size = New System.Drawing.Size(636, 296)
        Me.grpOtherCalendars.TabIndex = 1
        Me.grpOtherCalendars.Text = "Calendars I can see"
        '
        'grdOtherCalendars
        '
        Me.grdOtherCalendars.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdOtherCalendars.DataSource = Me.CalendarVisibilityBindingSource
        Me.grdOtherCalendars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOtherCalendars.Location = New System.Drawing.Point(2, 21)
        Me.grdOtherCalendars.MainView = Me.gvOtherCalendars
        Me.grdOtherCalendars.Name = "grdOtherCalendars"
        Me.grdOtherCalendars.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cboColor, Me.cboUsers, Me.chkShowCalendar, Me.chkReadOnly, Me.CalendarOrderSpinEdit})
        Me.grdOtherCalendars.ShowOnlyPredefinedDetails = True
        Me.grdOtherCalendars.Size = New System.Drawing.Size(632, 273)
        Me.grdOtherCalendars.TabIndex = 0
        Me.grdOtherCalendars.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOtherCalendars})
        '
        'gvOtherCalendars
        '
        Me.gvOtherCalendars.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserCalendarViewID, Me.colCalendarVisibilityPractitionerID, Me.colCalendarVisibilityUserID, Me.colCalendarReadOnly2, Me.colShowCalendar2, Me.colCalendarBackColour, Me.colCalendarOrder})
        Me.gvOtherCalendars.GridControl = Me.grdOtherCalendars
        Me.gvOtherCalendars.Name = "gvOtherCalendars"
        Me.gvOtherCalendars.OptionsDetail.AllowZoomDetail = False
        Me.gvOtherCalendars.OptionsDetail.EnableMasterViewMode = False
        Me.gvOtherCalendars.OptionsDetail.ShowDetailTabs = False
        Me.gvOtherCalendars.OptionsView.EnableAppearanceEvenRow = True
        Me.gvOtherCalendars.OptionsView.EnableAppearanceOddRow = True
        Me.gvOtherCalendars.OptionsView.ShowDetailButtons = False
        Me.gvOtherCalendars.OptionsView.ShowGroupPanel = False
        Me.gvOtherCalendars.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'colUserCalendarViewID
        '
        Me.colUserCalendarViewID.Caption = "UserCalendarViewGUID"
        Me.colUserCalendarViewID.FieldName = "UserCalendarViewGUID"
        Me.colUserCalendarViewID.Name = "colUserCalendarViewID"
        '
        'colCalendarVisibilityPractitionerID
        '
        Me.colCalendarVisibilityPractitionerID.Caption = "User"
        Me.colCalendarVisibilityPractitionerID.ColumnEdit = Me.cboUsers
        Me.colCalendarVisibilityPractitionerID.FieldName = "Practitioner.UserID"
        Me.colCalendarVisibilityPractitionerID.Name = "colCalendarVisibilityPractitionerID"
        Me.colCalendarVisibilityPractitionerID.OptionsColumn.AllowEdit = False
        Me.colCalendarVisibilityPractitionerID.Visible = True
        Me.colCalendarVisibilityPractitionerID.VisibleIndex = 0
        '
        'cboUsers
        '
        Me.cboUsers.AutoHeight = False
        Me.cboUsers.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cboUsers.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName")})
        Me.cboUsers.DataSource = Me.UsersBindingSource
        Me.cboUsers.DisplayMember = "UserFullName"
        Me.cboUsers.Name = "cboUsers"
        Me.cboUsers.NullText = ""
        Me.cboUsers.ValueMember = "UserID"
        '
        'colCalendarVisibilityUserID
        '
        Me.colCalendarVisibilityUserID.Caption = "CalendarVisibilityUserID"
        Me.colCalendarVisibilityUserID.FieldName = "CalendarVisibilityUserID"
        Me.colCalendarVisibilityUserID.Name = "colCalendarVisibilityUserID"
        '
        'colCalendarReadOnly2
        '
        Me.colCalendarReadOnly2.AppearanceHeader.Options.UseTextOptions = True
        Me.colCalendarReadOnly2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCalendarReadOnly2.Caption = "Read Only"
        Me.colCalendarReadOnly2.ColumnEdit = Me.chkReadOnly
        Me.colCalendarReadOnly2.FieldName = "CalendarReadOnly"
        Me.colCalendarReadOnly2.Name = "colCalendarReadOnly2"
        Me.colCalendarReadOnly2.OptionsColumn.ReadOnly = True
        Me.colCalendarReadOnly2.Visible = True
        Me.colCalendarReadOnly2.VisibleIndex = 2
        '
        'chkReadOnly
        '
        Me.chkReadOnly.AutoHeight = False
        Me.chkReadOnly.Caption = "Check"
        Me.chkReadOnly.Name = "chkReadOnly"
        '
        'colShowCalendar2
        '
        Me.colShowCalendar2.AppearanceHeader.Options.UseTextOptions = True
        Me.colShowCalendar2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colShowCalendar2.Caption = "Show"
        Me.colShowCalendar2.ColumnEdit = Me.chkShowCalendar
        Me.colShowCalendar2.FieldName = "ShowCalendar"
        Me.colShowCalendar2.Name = "colShowCalendar2"
        Me.colShowCalendar2.Visible = True
        Me.colShowCalendar2.VisibleIndex = 1
        '
        'chkShowCalendar
        '
        Me.chkShowCalendar.AutoHeight = False
        Me.chkShowCalendar.Caption = "Check"
        Me.chkShowCalendar.Name = "chkShowCalendar"
        '
        'colCalendarBackColour
        '
        Me.colCalendarBackColour.AppearanceHeader.Options.UseTextOptions = True
        Me.colCalendarBackColour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCalendarBackColour.Caption = "Calendar Colour"
        Me.colCalendarBackColour.ColumnEdit = Me.cboColor
        Me.colCalendarBackColour.FieldName = "CalendarBackColour"
        Me.colCalendarBackColour.Name = "colCalendarBackColour"
        Me.colCalendarBackColour.Visible = True
        Me.colCalendarBackColour.VisibleIndex = 3
        '
        'cboColor
        '
        Me.cboColor.AutoHeight = False
        Me.cboColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColor.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cboColor.Name = "cboColor"
        Me.cboColor.StoreColorAsInteger = True
        '
        'colCalendarOrder
        '
        Me.colCalendarOrder.Caption = "Display Order"
        Me.colCalendarOrder.ColumnEdit = Me.CalendarOrderSpinEdit
        Me.colCalendarOrder.FieldName = "CalendarOrder"
        Me.colCalendarOrder.Name = "colCalendarOrder"
        Me.colCalendarOrder.Visible = True
        Me.colCalendarOrder.VisibleIndex = 4
        '
        'CalendarOrderSpinEdit
        '
        Me.CalendarOrderSpinEdit.AutoHeight = False
        Me.CalendarOrderSpinEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CalendarOrderSpinEdit.IsFloatValue = False
        Me.CalendarOrderSpinEdit.Mask.EditMask = "N00"
        Me.CalendarOrderSpinEdit.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CalendarOrderSpinEdit.Name = "CalendarOrderSpinEdit"
        '
        'grpMyCalendar
        '
        Me.grpMyCalendar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMyCalendar.Controls.Add(Me.grdMyCalendar)
        Me.grpMyCalendar.Location = New System.Drawing.Point(12, 12)
        Me.grpMyCalendar.Name = "grpMyCalendar"
        Me.grpMyCalendar.Size = New System.Drawing.Size(636, 357)
        Me.grpMyCalendar.TabIndex = 4
        Me.grpMyCalendar.Text = "These people can see my Calendar"
        '
        'grdMyCalendar
        '
        Me.grdMyCalendar.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMyCalendar.DataSource = Me.CalendarVisibilityBindingSource_My
        Me.grdMyCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMyCalendar.Location = New System.Drawing.Point(2, 21)
        Me.grdMyCalendar.MainView = Me.gvMyCalendar
        Me.grdMyCalendar.Name = "grdMyCalendar"
        Me.grdMyCalendar.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cboCalendarBackColour_My, Me.cboUsers_MyCalendar, Me.chkShowCalendar_My, Me.chkReadOnly_MyCalendar})
        Me.grdMyCalendar.ShowOnlyPredefinedDetails = True
        Me.grdMyCalendar.Size = New System.Drawing.Size(632, 334)
        Me.grdMyCalendar.TabIndex = 0
        Me.grdMyCalendar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMyCalendar})
        '
        'gvMyCalendar
        '
        Me.gvMyCalendar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserCalendarViewID_My, Me.colUserID_My, Me.colCalendarVisibilityPractitionerID_My, Me.colReadonly_My, Me.colShowCalendar_My, Me.colCalendarBackColour_My})
        Me.gvMyCalendar.GridControl = Me.grdMyCalendar
        Me.gvMyCalendar.Name = "gvMyCalendar"
        Me.gvMyCalendar.OptionsDetail.AllowZoomDetail = False
        Me.gvMyCalendar.OptionsDetail.EnableMasterViewMode = False
        Me.gvMyCalendar.OptionsDetail.ShowDetailTabs = False
        Me.gvMyCalendar.OptionsView.EnableAppearanceEvenRow = True
        Me.gvMyCalendar.OptionsView.EnableAppearanceOddRow = True
        Me.gvMyCalendar.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.gvMyCalendar.OptionsView.ShowDetailButtons = False
        Me.gvMyCalendar.OptionsView.ShowGroupPanel = False
        Me.gvMyCalendar.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'colUserCalendarViewID_My
        '
        Me.colUserCalendarViewID_My.Caption = "UserCalendarViewGUID"
        Me.colUserCalendarViewID_My.FieldName = "UserCalendarViewGUID"
        Me.colUserCalendarViewID_My.Name = "colUserCalendarViewID_My"
        '
        'colUserID_My
        '
        Me.colUserID_My.Caption = "User"
        Me.colUserID_My.ColumnEdit = Me.cboUsers_MyCalendar
        Me.colUserID_My.FieldName = "User.UserID"
        Me.colUserID_My.Name = "colUserID_My"
        Me.colUserID_My.Visible = True
        Me.colUserID_My.VisibleIndex = 0
        '
        'cboUsers_MyCalendar
        '
        Me.cboUsers_MyCalendar.AutoHeight = False
        Me.cboUsers_MyCalendar.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUsers_MyCalendar.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.cboUsers_MyCalendar.DataSource = Me.UsersBindingSource
        Me.cboUsers_MyCalendar.DisplayMember = "UserFirstLastName"
        Me.cboUsers_MyCalendar.Name = "cboUsers_MyCalendar"
        Me.cboUsers_MyCalendar.NullText = ""
        Me.cboUsers_MyCalendar.ValueMember = "UserID"
        '
        'colCalendarVisibilityPractitionerID_My
        '
        Me.colCalendarVisibilityPractitionerID_My.Caption = "CalendarVisibilityPractitionerID"
        Me.colCalendarVisibilityPractitionerID_My.FieldName = "Practitioner"
        Me.colCalendarVisibilityPractitionerID_My.Name = "colCalendarVisibilityPractitionerID_My"
        '
        'colReadonly_My
        '
        Me.colReadonly_My.Caption = "Read Only"
        Me.colReadonly_My.ColumnEdit = Me.chkReadOnly_MyCalendar
        Me.colReadonly_My.FieldName = "CalendarReadOnly"
        Me.colReadonly_My.Name = "colReadonly_My"
        Me.colReadonly_My.Visible = True
        Me.colReadonly_My.VisibleIndex = 1
        '
        'chkReadOnly_MyCalendar
        '
        Me.chkReadOnly_MyCalendar.AutoHeight = False
        Me.chkReadOnly_MyCalendar.Caption = "Check"
        Me.chkReadOnly_MyCalendar.Name = "chkReadOnly_MyCalendar"
        '
        'colShowCalendar_My
        '
        Me.colShowCalendar_My.Caption = "Show"
        Me.colShowCalendar_My.ColumnEdit = Me.chkShowCalendar_My
        Me.colShowCalendar_My.FieldName = "ShowCalendar2"
        Me.colShowCalendar_My.Name = "colShowCalendar_My"
        '
        'chkShowCalendar_My
        '
        Me.chkShowCalendar_My.AutoHeight = False
        Me.chkShowCalendar_My.Caption = "Check"
        Me.chkShowCalendar_My.Name = "chkShowCalendar_My"
        '
        'colCalendarBackColour_My
        '
        Me.colCalendarBackColour_My.Caption = "Calendar Colour"
        Me.colCalendarBackColour_My.ColumnEdit = Me.cboCalendarBackColour_My
        Me.colCalendarBackColour_My.FieldName = "CalendarBackColour"
        Me.colCalendarBackColour_My.Name = "colCalendarBackColour_My"
        '
        'cboCalendarBackColour_My
        '
        Me.cboCalendarBackColour_My.AutoHeight = False
        Me.cboCalendarBackColour_My.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCalendarBackColour_My.Name = "cboCalendarBackColour_My"
        Me.cboCalendarBackColour_My.ShowSystemColors = False
        Me.cboCalendarBackColour_My.ShowWebColors = False
        Me.cboCalendarBackColour_My.StoreColorAsInteger = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 707)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grpMyCalendar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(640, 361)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grpOtherCalendars
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(640, 300)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCalendarAdmin
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 661)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(640, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'Options_Calendars
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_Calendars"
        Me.Size = New System.Drawing.Size(660, 707)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grpOtherCalendars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOtherCalendars.ResumeLayout(False)
        CType(Me.grdOtherCalendars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOtherCalendars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarOrderSpinEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMyCalendar.ResumeLayout(False)
        CType(Me.grdMyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUsers_MyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReadOnly_MyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowCalendar_My, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCalendarBackColour_My, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarVisibilityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarVisibilityBindingSource_My, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpMyCalendar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdMyCalendar As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMyCalendar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserCalendarViewID_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboUsers_MyCalendar As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCalendarVisibilityPractitionerID_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReadonly_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkReadOnly_MyCalendar As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colShowCalendar_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkShowCalendar_My As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCalendarBackColour_My As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboCalendarBackColour_My As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpOtherCalendars As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdOtherCalendars As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOtherCalendars As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUserCalendarViewID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarVisibilityPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboUsers As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCalendarVisibilityUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalendarReadOnly2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkReadOnly As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colShowCalendar2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkShowCalendar As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCalendarBackColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboColor As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colCalendarOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalendarOrderSpinEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCalendarAdmin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CalendarVisibilityBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CalendarVisibilityBindingSource_My As System.Windows.Forms.BindingSource
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
End Class
End Namespace
