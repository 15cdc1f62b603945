Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NoFutureBookingsSummaryReport
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NoFutureBookingsSummaryReport))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnSaveLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grdAppointmentSummary = New DevExpress.XtraGrid.GridControl()
        Me.gvAppointmentSummary = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientFirstLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientDateOfBirth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitionerFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHomePhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWorkPhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobilePhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHomeAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGoToClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGoToClient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection()
        Me.colInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAppointmentSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppointmentSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel1.MinSize = 75
        Me.SplitContainerControl1.Panel1.Text = "Appointment Summary Report"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdAppointmentSummary)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(797, 439)
        Me.SplitContainerControl1.SplitterPosition = 104
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.btnSaveLayout)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.btnGo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(797, 104)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(585, 64)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(200, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 11
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(67, 12)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(121, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = Global.My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(687, 38)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(98, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.Image = Global.My.Resources.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(585, 38)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(98, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Image = Global.My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(687, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(98, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(67, 38)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(121, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 1
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Location = New System.Drawing.Point(433, 7)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(152, 22)
        Me.btnSaveLayout.StyleController = Me.LayoutControl1
        Me.btnSaveLayout.TabIndex = 8
        Me.btnSaveLayout.Text = "Save Report Layout"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Image = Global.My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(585, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(98, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 2
        Me.btnPrintPreview.Text = "Preview"
        '
        'btnGo
        '
        Me.btnGo.Image = Global.My.Resources.Resources.next_16
        Me.btnGo.Location = New System.Drawing.Point(192, 38)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(334, 22)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 6
        Me.btnGo.Text = "Go"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnSaveLayout
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(163, 35)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(797, 104)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFrom
        Me.LayoutControlItem1.CustomizationFormText = "From..."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(180, 26)
        Me.LayoutControlItem1.Text = "From..."
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dteTo
        Me.LayoutControlItem2.CustomizationFormText = "To..."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(180, 58)
        Me.LayoutControlItem2.Text = "To..."
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnClose
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(675, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPrintPreview
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(573, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPrint
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(675, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnExcel
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(573, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkFilter
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(573, 52)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(204, 32)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(518, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(55, 84)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(180, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(338, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(180, 52)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(338, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(180, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(338, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'grdAppointmentSummary
        '
        Me.grdAppointmentSummary.DataMember = "Appointments"
        Me.grdAppointmentSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAppointmentSummary.Location = New System.Drawing.Point(0, 0)
        Me.grdAppointmentSummary.MainView = Me.gvAppointmentSummary
        Me.grdAppointmentSummary.Name = "grdAppointmentSummary"
        Me.grdAppointmentSummary.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnGoToClient})
        Me.grdAppointmentSummary.Size = New System.Drawing.Size(797, 330)
        Me.grdAppointmentSummary.TabIndex = 0
        Me.grdAppointmentSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointmentSummary})
        '
        'gvAppointmentSummary
        '
        Me.gvAppointmentSummary.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentGUID, Me.colClientGUID, Me.colClientFirstLastName, Me.colClientDateOfBirth, Me.colAppointmentDate, Me.colItemDescription, Me.colLocation, Me.colPractitionerFullName, Me.colAppointmentItemGUID, Me.colEmailAddress, Me.colHomePhoneNo, Me.colWorkPhoneNo, Me.colMobilePhoneNo, Me.colHomeAddress, Me.colInactive, Me.colGoToClient})
        Me.gvAppointmentSummary.CustomizationFormBounds = New System.Drawing.Rectangle(1712, 426, 208, 189)
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colInactive
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Red Fill, Red Text"
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvAppointmentSummary.FormatRules.Add(GridFormatRule1)
        Me.gvAppointmentSummary.GridControl = Me.grdAppointmentSummary
        Me.gvAppointmentSummary.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ItemDescription", Nothing, "Consult Type Count: {0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PractitionerFullName", Me.colPractitionerFullName, "Count: {0}")})
        Me.gvAppointmentSummary.Images = Me.ImageCollection1
        Me.gvAppointmentSummary.Name = "gvAppointmentSummary"
        Me.gvAppointmentSummary.OptionsLayout.LayoutVersion = "6"
        Me.gvAppointmentSummary.OptionsPrint.ExpandAllGroups = False
        Me.gvAppointmentSummary.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAppointmentSummary.OptionsView.EnableAppearanceOddRow = True
        Me.gvAppointmentSummary.OptionsView.RowAutoHeight = True
        Me.gvAppointmentSummary.OptionsView.ShowAutoFilterRow = True
        Me.gvAppointmentSummary.OptionsView.ShowFooter = True
        Me.gvAppointmentSummary.ViewCaption = "No Future Bookings Summary Report"
        '
        'colAppointmentGUID
        '
        Me.colAppointmentGUID.Caption = "Appointment GUID"
        Me.colAppointmentGUID.FieldName = "AppointmentGUID"
        Me.colAppointmentGUID.Name = "colAppointmentGUID"
        Me.colAppointmentGUID.OptionsColumn.AllowEdit = False
        Me.colAppointmentGUID.Width = 101
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client GUID"
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowEdit = False
        Me.colClientGUID.Width = 67
        '
        'colClientFirstLastName
        '
        Me.colClientFirstLastName.Caption = "Client Name"
        Me.colClientFirstLastName.FieldName = "ClientFirstLastName"
        Me.colClientFirstLastName.ImageIndex = 1
        Me.colClientFirstLastName.Name = "colClientFirstLastName"
        Me.colClientFirstLastName.OptionsColumn.AllowEdit = False
        Me.colClientFirstLastName.Visible = True
        Me.colClientFirstLastName.VisibleIndex = 0
        Me.colClientFirstLastName.Width = 98
        '
        'colClientDateOfBirth
        '
        Me.colClientDateOfBirth.Caption = "Date of Birth"
        Me.colClientDateOfBirth.FieldName = "DateOfBirth"
        Me.colClientDateOfBirth.Name = "colClientDateOfBirth"
        Me.colClientDateOfBirth.OptionsColumn.AllowEdit = False
        Me.colClientDateOfBirth.Visible = True
        Me.colClientDateOfBirth.VisibleIndex = 1
        '
        'colAppointmentDate
        '
        Me.colAppointmentDate.Caption = "Last Appointment Date"
        Me.colAppointmentDate.FieldName = "AppointmentDate"
        Me.colAppointmentDate.Name = "colAppointmentDate"
        Me.colAppointmentDate.OptionsColumn.AllowEdit = False
        Me.colAppointmentDate.Visible = True
        Me.colAppointmentDate.VisibleIndex = 2
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Last Appt Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.ImageIndex = 5
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.OptionsColumn.AllowEdit = False
        Me.colItemDescription.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ItemDescription", "Count: {0}")})
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 3
        Me.colItemDescription.Width = 158
        '
        'colLocation
        '
        Me.colLocation.Caption = "Last Appt Location"
        Me.colLocation.FieldName = "Location"
        Me.colLocation.ImageIndex = 6
        Me.colLocation.Name = "colLocation"
        Me.colLocation.OptionsColumn.AllowEdit = False
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 4
        '
        'colPractitionerFullName
        '
        Me.colPractitionerFullName.Caption = "Last Appt Practitioner"
        Me.colPractitionerFullName.FieldName = "PractitionerFullName"
        Me.colPractitionerFullName.ImageIndex = 3
        Me.colPractitionerFullName.Name = "colPractitionerFullName"
        Me.colPractitionerFullName.OptionsColumn.AllowEdit = False
        Me.colPractitionerFullName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PractitionerFullName", "Count: {0}")})
        Me.colPractitionerFullName.Visible = True
        Me.colPractitionerFullName.VisibleIndex = 5
        Me.colPractitionerFullName.Width = 96
        '
        'colAppointmentItemGUID
        '
        Me.colAppointmentItemGUID.Caption = "Item ID"
        Me.colAppointmentItemGUID.FieldName = "Item"
        Me.colAppointmentItemGUID.Name = "colAppointmentItemGUID"
        Me.colAppointmentItemGUID.OptionsColumn.AllowEdit = False
        Me.colAppointmentItemGUID.Width = 48
        '
        'colEmailAddress
        '
        Me.colEmailAddress.Caption = "Email Address"
        Me.colEmailAddress.FieldName = "EmailAddress"
        Me.colEmailAddress.Image = Global.My.Resources.Resources.mail_16
        Me.colEmailAddress.Name = "colEmailAddress"
        Me.colEmailAddress.OptionsColumn.AllowEdit = False
        Me.colEmailAddress.Visible = True
        Me.colEmailAddress.VisibleIndex = 6
        '
        'colHomePhoneNo
        '
        Me.colHomePhoneNo.Caption = "Home Phone No"
        Me.colHomePhoneNo.FieldName = "HomePhoneNo"
        Me.colHomePhoneNo.Image = Global.My.Resources.Resources.telephone_16
        Me.colHomePhoneNo.Name = "colHomePhoneNo"
        Me.colHomePhoneNo.OptionsColumn.AllowEdit = False
        Me.colHomePhoneNo.Visible = True
        Me.colHomePhoneNo.VisibleIndex = 7
        '
        'colWorkPhoneNo
        '
        Me.colWorkPhoneNo.Caption = "Work Phone No"
        Me.colWorkPhoneNo.FieldName = "WorkPhoneNo"
        Me.colWorkPhoneNo.Image = Global.My.Resources.Resources.telephone_16
        Me.colWorkPhoneNo.Name = "colWorkPhoneNo"
        Me.colWorkPhoneNo.OptionsColumn.AllowEdit = False
        Me.colWorkPhoneNo.Visible = True
        Me.colWorkPhoneNo.VisibleIndex = 8
        '
        'colMobilePhoneNo
        '
        Me.colMobilePhoneNo.Caption = "Mobile Phone No"
        Me.colMobilePhoneNo.FieldName = "MobilePhoneNo"
        Me.colMobilePhoneNo.Image = Global.My.Resources.Resources.telephone_16
        Me.colMobilePhoneNo.Name = "colMobilePhoneNo"
        Me.colMobilePhoneNo.OptionsColumn.AllowEdit = False
        Me.colMobilePhoneNo.Visible = True
        Me.colMobilePhoneNo.VisibleIndex = 9
        '
        'colHomeAddress
        '
        Me.colHomeAddress.Caption = "Home Address"
        Me.colHomeAddress.FieldName = "HomeAddress"
        Me.colHomeAddress.Name = "colHomeAddress"
        Me.colHomeAddress.OptionsColumn.AllowEdit = False
        Me.colHomeAddress.Visible = True
        Me.colHomeAddress.VisibleIndex = 10
        '
        'colGoToClient
        '
        Me.colGoToClient.Caption = "Go To Client..."
        Me.colGoToClient.ColumnEdit = Me.btnGoToClient
        Me.colGoToClient.Name = "colGoToClient"
        Me.colGoToClient.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGoToClient.OptionsColumn.AllowIncrementalSearch = False
        Me.colGoToClient.OptionsColumn.AllowMove = False
        Me.colGoToClient.OptionsColumn.AllowShowHide = False
        Me.colGoToClient.Visible = True
        Me.colGoToClient.VisibleIndex = 12
        '
        'btnGoToClient
        '
        Me.btnGoToClient.AutoHeight = False
        Me.btnGoToClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnGoToClient.Name = "btnGoToClient"
        Me.btnGoToClient.ReadOnly = True
        Me.btnGoToClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'colInactive
        '
        Me.colInactive.Caption = "Inactive"
        Me.colInactive.FieldName = "Inactive"
        Me.colInactive.Name = "colInactive"
        Me.colInactive.OptionsColumn.AllowEdit = False
        Me.colInactive.Visible = True
        Me.colInactive.VisibleIndex = 11
        '
        'NoFutureBookingsSummaryReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 439)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "NoFutureBookingsSummaryReport"
        Me.Text = "No Future Bookings Summary Report"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAppointmentSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointmentSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdAppointmentSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointmentSummary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientFirstLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colClientDateOfBirth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHomePhoneNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHomeAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWorkPhoneNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobilePhoneNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGoToClient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colGoToClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInactive As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
