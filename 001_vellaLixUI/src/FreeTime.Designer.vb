Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FreeTime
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
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPractitioner1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colStart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colEnd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colCreateAppt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCreateAppt = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddLocation = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit()
        Me.ddPractitioner = New DevExpress.XtraScheduler.UI.AppointmentResourceEdit()
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteStart = New DevExpress.XtraEditors.DateEdit()
        Me.txtDurationOther = New DevExpress.XtraEditors.SpinEdit()
        Me.rgrpDuration = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPractitioner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCreateAppt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurationOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgrpDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnLoad)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.ddLocation)
        Me.LayoutControl1.Controls.Add(Me.ddPractitioner)
        Me.LayoutControl1.Controls.Add(Me.dteEnd)
        Me.LayoutControl1.Controls.Add(Me.dteStart)
        Me.LayoutControl1.Controls.Add(Me.txtDurationOther)
        Me.LayoutControl1.Controls.Add(Me.rgrpDuration)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(530, 608)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(12, 574)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(506, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        '
        'btnLoad
        '
        Me.btnLoad.Image = Global.My.Resources.Resources.Search16
        Me.btnLoad.Location = New System.Drawing.Point(12, 143)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(506, 37)
        Me.btnLoad.StyleController = Me.LayoutControl1
        Me.btnLoad.TabIndex = 11
        Me.btnLoad.Text = "Find free time"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 184)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTimeEdit1, Me.ddPractitioner1, Me.ddCreateAppt, Me.RepositoryItemDateEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(506, 386)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPractitionerID, Me.colStart, Me.colEnd, Me.colStartDate, Me.colCreateAppt})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "Start", Nothing, "({0})")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colPractitionerID, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colStartDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPractitionerID
        '
        Me.colPractitionerID.Caption = "Practitioner"
        Me.colPractitionerID.ColumnEdit = Me.ddPractitioner1
        Me.colPractitionerID.FieldName = "PractitionerID"
        Me.colPractitionerID.Name = "colPractitionerID"
        Me.colPractitionerID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colPractitionerID.Visible = True
        Me.colPractitionerID.VisibleIndex = 0
        '
        'ddPractitioner1
        '
        Me.ddPractitioner1.AutoHeight = False
        Me.ddPractitioner1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.ddPractitioner1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", 100, "Name2")})
        Me.ddPractitioner1.Name = "ddPractitioner1"
        Me.ddPractitioner1.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ddPractitioner1.ShowFooter = False
        Me.ddPractitioner1.ShowHeader = False
        '
        'colStart
        '
        Me.colStart.Caption = "Start Time"
        Me.colStart.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colStart.FieldName = "Start"
        Me.colStart.Name = "colStart"
        Me.colStart.OptionsColumn.AllowEdit = False
        Me.colStart.OptionsColumn.AllowShowHide = False
        Me.colStart.OptionsFilter.AllowFilter = False
        Me.colStart.Visible = True
        Me.colStart.VisibleIndex = 0
        '
        'RepositoryItemTimeEdit1
        '
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemTimeEdit1.Mask.EditMask = "t"
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        '
        'colEnd
        '
        Me.colEnd.Caption = "End Time"
        Me.colEnd.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colEnd.FieldName = "End"
        Me.colEnd.Name = "colEnd"
        Me.colEnd.OptionsColumn.AllowEdit = False
        Me.colEnd.OptionsColumn.AllowShowHide = False
        Me.colEnd.OptionsFilter.AllowFilter = False
        Me.colEnd.Visible = True
        Me.colEnd.VisibleIndex = 1
        '
        'colStartDate
        '
        Me.colStartDate.Caption = "Date"
        Me.colStartDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colStartDate.FieldName = "Start"
        Me.colStartDate.Name = "colStartDate"
        Me.colStartDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Start", "ddd dd/MM/yyyy")})
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.Mask.EditMask = "ddd dd/MM/yyyy"
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colCreateAppt
        '
        Me.colCreateAppt.Caption = "Create Appointment"
        Me.colCreateAppt.ColumnEdit = Me.ddCreateAppt
        Me.colCreateAppt.Name = "colCreateAppt"
        Me.colCreateAppt.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colCreateAppt.Visible = True
        Me.colCreateAppt.VisibleIndex = 2
        '
        'ddCreateAppt
        '
        Me.ddCreateAppt.AutoHeight = False
        Me.ddCreateAppt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ddCreateAppt.Name = "ddCreateAppt"
        Me.ddCreateAppt.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ddLocation
        '
        Me.ddLocation.Location = New System.Drawing.Point(100, 36)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Size = New System.Drawing.Size(418, 20)
        Me.ddLocation.StyleController = Me.LayoutControl1
        Me.ddLocation.TabIndex = 9
        '
        'ddPractitioner
        '
        Me.ddPractitioner.Location = New System.Drawing.Point(100, 12)
        Me.ddPractitioner.Name = "ddPractitioner"
        Me.ddPractitioner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitioner.Size = New System.Drawing.Size(418, 20)
        Me.ddPractitioner.StyleController = Me.LayoutControl1
        Me.ddPractitioner.TabIndex = 8
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(391, 60)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEnd.Size = New System.Drawing.Size(127, 20)
        Me.dteEnd.StyleController = Me.LayoutControl1
        Me.dteEnd.TabIndex = 7
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(100, 60)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteStart.Size = New System.Drawing.Size(199, 20)
        Me.dteStart.StyleController = Me.LayoutControl1
        Me.dteStart.TabIndex = 6
        '
        'txtDurationOther
        '
        Me.txtDurationOther.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDurationOther.Location = New System.Drawing.Point(391, 84)
        Me.txtDurationOther.Name = "txtDurationOther"
        Me.txtDurationOther.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDurationOther.Properties.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtDurationOther.Properties.IsFloatValue = False
        Me.txtDurationOther.Properties.Mask.EditMask = "N00"
        Me.txtDurationOther.Size = New System.Drawing.Size(127, 20)
        Me.txtDurationOther.StyleController = Me.LayoutControl1
        Me.txtDurationOther.TabIndex = 5
        '
        'rgrpDuration
        '
        Me.rgrpDuration.Location = New System.Drawing.Point(100, 84)
        Me.rgrpDuration.Name = "rgrpDuration"
        Me.rgrpDuration.Properties.Columns = 3
        Me.rgrpDuration.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(60, "1 hour"), New DevExpress.XtraEditors.Controls.RadioGroupItem(45, "45 min"), New DevExpress.XtraEditors.Controls.RadioGroupItem(30, "30 min"), New DevExpress.XtraEditors.Controls.RadioGroupItem(20, "20 min"), New DevExpress.XtraEditors.Controls.RadioGroupItem(15, "15 min"), New DevExpress.XtraEditors.Controls.RadioGroupItem(10, "10 min"), New DevExpress.XtraEditors.Controls.RadioGroupItem(-1, "Other")})
        Me.rgrpDuration.Size = New System.Drawing.Size(199, 55)
        Me.rgrpDuration.StyleController = Me.LayoutControl1
        Me.rgrpDuration.TabIndex = 4
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 564)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(530, 608)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.rgrpDuration
        Me.LayoutControlItem1.CustomizationFormText = "Duration"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(291, 59)
        Me.LayoutControlItem1.Text = "Duration"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ddPractitioner
        Me.LayoutControlItem5.CustomizationFormText = "Practitioner"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem5.Text = "Practitioner"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ddLocation
        Me.LayoutControlItem6.CustomizationFormText = "Location"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(510, 24)
        Me.LayoutControlItem6.Text = "Location"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dteStart
        Me.LayoutControlItem3.CustomizationFormText = "Between..."
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItem3.Text = "Between..."
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.dteEnd
        Me.LayoutControlItem4.CustomizationFormText = "and..."
        Me.LayoutControlItem4.Location = New System.Drawing.Point(291, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(219, 24)
        Me.LayoutControlItem4.Text = "and..."
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.GridControl1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(510, 390)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnLoad
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(100, 41)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(510, 41)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnCancel
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 562)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(510, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDurationOther
        Me.LayoutControlItem2.CustomizationFormText = "Other duration..."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(291, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(219, 59)
        Me.LayoutControlItem2.Text = "Other duration..."
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(83, 13)
        '
        'FreeTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 608)
        Me.Controls.Add(Me.LayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FreeTime"
        Me.Text = "Free Time"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitioner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCreateAppt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurationOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgrpDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents rgrpDuration As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddLocation As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents ddPractitioner As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDurationOther As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colStart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddPractitioner1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colCreateAppt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCreateAppt As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
End Class
End Namespace
