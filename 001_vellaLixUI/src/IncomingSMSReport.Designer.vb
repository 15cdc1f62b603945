Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncomingSMSReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IncomingSMSReport))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdIncomingSMS = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.gvIncomingSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoClientLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colContactDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoTimeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colMessageDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSMSMsgID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSMSSessionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoReplyToMesage = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colSMSResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReminderAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repochkCompleted = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.chkCancelled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.chkGroupSession = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddNotes1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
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
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdIncomingSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIncomingSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoClientLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTimeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoReplyToMesage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repochkCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCancelled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel1.MinSize = 75
        Me.SplitContainerControl1.Panel1.Text = "Incoming SMS Report"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdIncomingSMS)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(797, 506)
        Me.SplitContainerControl1.SplitterPosition = 95
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.btnGo)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(797, 95)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(589, 64)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(196, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 9
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(67, 12)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(118, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(682, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(67, 38)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(118, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 1
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Image = My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(589, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(89, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 2
        Me.btnPrintPreview.Text = "Preview"
        '
        'btnGo
        '
        Me.btnGo.Image = My.Resources.Resources.next_16
        Me.btnGo.Location = New System.Drawing.Point(199, 12)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(146, 22)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 6
        Me.btnGo.Text = "Get Replies"
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(589, 38)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(196, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(163, 35)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(797, 95)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFrom
        Me.LayoutControlItem1.CustomizationFormText = "From..."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(177, 26)
        Me.LayoutControlItem1.Text = "From..."
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(187, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(150, 75)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPrintPreview
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(577, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(93, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPrint
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(670, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(107, 26)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(337, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(240, 75)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(177, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 75)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnExcel
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(577, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 26)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dteTo
        Me.LayoutControlItem2.CustomizationFormText = "To..."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(177, 49)
        Me.LayoutControlItem2.Text = "To..."
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkFilter
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(577, 52)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(200, 23)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'grdIncomingSMS
        '
        Me.grdIncomingSMS.DataSource = Me.XpCollection1
        Me.grdIncomingSMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdIncomingSMS.Location = New System.Drawing.Point(0, 0)
        Me.grdIncomingSMS.MainView = Me.gvIncomingSMS
        Me.grdIncomingSMS.Name = "grdIncomingSMS"
        Me.grdIncomingSMS.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoClientLUE, Me.repoTimeEdit, Me.repoReplyToMesage, Me.repochkCompleted})
        Me.grdIncomingSMS.Size = New System.Drawing.Size(797, 406)
        Me.grdIncomingSMS.TabIndex = 0
        Me.grdIncomingSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIncomingSMS})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(vellaLix.Data.Contacts)
        '
        'gvIncomingSMS
        '
        Me.gvIncomingSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClient, Me.colContactDate, Me.colContactTime, Me.colMessageDetail, Me.colSMSMsgID, Me.colSMSSessionID, Me.colSMSResult, Me.colContactGUID, Me.colReminderAppointmentDate, Me.colCompleted})
        Me.gvIncomingSMS.CustomizationFormBounds = New System.Drawing.Rectangle(1712, 426, 208, 189)
        Me.gvIncomingSMS.GridControl = Me.grdIncomingSMS
        Me.gvIncomingSMS.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalAmount", Nothing, "c"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GSTAmount", Nothing, "c"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ItemDescription", Nothing, "Consult Type Count: {0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "PractitionerFullName", Nothing, "Count: {0}")})
        Me.gvIncomingSMS.Images = Me.ImageCollection1
        Me.gvIncomingSMS.Name = "gvIncomingSMS"
        Me.gvIncomingSMS.OptionsDetail.EnableMasterViewMode = False
        Me.gvIncomingSMS.OptionsDetail.ShowDetailTabs = False
        Me.gvIncomingSMS.OptionsLayout.LayoutVersion = "3.5"
        Me.gvIncomingSMS.OptionsPrint.ExpandAllGroups = False
        Me.gvIncomingSMS.OptionsView.EnableAppearanceEvenRow = True
        Me.gvIncomingSMS.OptionsView.EnableAppearanceOddRow = True
        Me.gvIncomingSMS.OptionsView.RowAutoHeight = True
        Me.gvIncomingSMS.OptionsView.ShowDetailButtons = False
        Me.gvIncomingSMS.OptionsView.ShowFooter = True
        Me.gvIncomingSMS.ViewCaption = "Expenses Summary Report"
        '
        'colClient
        '
        Me.colClient.Caption = "Client"
        Me.colClient.ColumnEdit = Me.repoClientLUE
        Me.colClient.FieldName = "ClientGUID"
        Me.colClient.Name = "colClient"
        Me.colClient.OptionsColumn.AllowEdit = False
        Me.colClient.OptionsColumn.ReadOnly = True
        Me.colClient.Visible = True
        Me.colClient.VisibleIndex = 0
        Me.colClient.Width = 147
        '
        'repoClientLUE
        '
        Me.repoClientLUE.AutoHeight = False
        Me.repoClientLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.repoClientLUE.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", 150, "Client")})
        Me.repoClientLUE.Name = "repoClientLUE"
        Me.repoClientLUE.NullText = ""
        Me.repoClientLUE.NullValuePromptShowForEmptyValue = True
        '
        'colContactDate
        '
        Me.colContactDate.FieldName = "ContactDate"
        Me.colContactDate.Name = "colContactDate"
        Me.colContactDate.OptionsColumn.AllowEdit = False
        Me.colContactDate.OptionsColumn.ReadOnly = True
        Me.colContactDate.Visible = True
        Me.colContactDate.VisibleIndex = 1
        Me.colContactDate.Width = 101
        '
        'colContactTime
        '
        Me.colContactTime.ColumnEdit = Me.repoTimeEdit
        Me.colContactTime.FieldName = "ContactTime"
        Me.colContactTime.Name = "colContactTime"
        Me.colContactTime.OptionsColumn.AllowEdit = False
        Me.colContactTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colContactTime.OptionsColumn.ReadOnly = True
        Me.colContactTime.Visible = True
        Me.colContactTime.VisibleIndex = 2
        Me.colContactTime.Width = 98
        '
        'repoTimeEdit
        '
        Me.repoTimeEdit.AutoHeight = False
        Me.repoTimeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoTimeEdit.Mask.EditMask = "t"
        Me.repoTimeEdit.Name = "repoTimeEdit"
        '
        'colMessageDetail
        '
        Me.colMessageDetail.Caption = "Message Text"
        Me.colMessageDetail.FieldName = "MessageDetail"
        Me.colMessageDetail.Name = "colMessageDetail"
        Me.colMessageDetail.OptionsColumn.AllowEdit = False
        Me.colMessageDetail.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colMessageDetail.OptionsColumn.ReadOnly = True
        Me.colMessageDetail.Visible = True
        Me.colMessageDetail.VisibleIndex = 3
        Me.colMessageDetail.Width = 275
        '
        'colSMSMsgID
        '
        Me.colSMSMsgID.FieldName = "SMSMsgID"
        Me.colSMSMsgID.Name = "colSMSMsgID"
        '
        'colSMSSessionID
        '
        Me.colSMSSessionID.Caption = "Original message"
        Me.colSMSSessionID.ColumnEdit = Me.repoReplyToMesage
        Me.colSMSSessionID.FieldName = "SMSSessionID"
        Me.colSMSSessionID.Name = "colSMSSessionID"
        Me.colSMSSessionID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSMSSessionID.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colSMSSessionID.ToolTip = "This is the message originally sent from vellaLix to the Client"
        '
        'repoReplyToMesage
        '
        Me.repoReplyToMesage.AutoHeight = False
        Me.repoReplyToMesage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoReplyToMesage.Name = "repoReplyToMesage"
        Me.repoReplyToMesage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colSMSResult
        '
        Me.colSMSResult.FieldName = "SMSResult"
        Me.colSMSResult.Name = "colSMSResult"
        '
        'colContactGUID
        '
        Me.colContactGUID.FieldName = "ContactGUID"
        Me.colContactGUID.Name = "colContactGUID"
        Me.colContactGUID.OptionsColumn.ReadOnly = True
        '
        'colReminderAppointmentDate
        '
        Me.colReminderAppointmentDate.Caption = "Appointment Date"
        Me.colReminderAppointmentDate.FieldName = "ReminderAppointmentDate"
        Me.colReminderAppointmentDate.Name = "colReminderAppointmentDate"
        Me.colReminderAppointmentDate.OptionsColumn.AllowEdit = False
        Me.colReminderAppointmentDate.OptionsColumn.ReadOnly = True
        Me.colReminderAppointmentDate.Visible = True
        Me.colReminderAppointmentDate.VisibleIndex = 4
        Me.colReminderAppointmentDate.Width = 116
        '
        'colCompleted
        '
        Me.colCompleted.Caption = "Completed"
        Me.colCompleted.ColumnEdit = Me.repochkCompleted
        Me.colCompleted.FieldName = "Completed"
        Me.colCompleted.MaxWidth = 60
        Me.colCompleted.Name = "colCompleted"
        Me.colCompleted.OptionsColumn.AllowEdit = False
        Me.colCompleted.Visible = True
        Me.colCompleted.VisibleIndex = 5
        Me.colCompleted.Width = 60
        '
        'repochkCompleted
        '
        Me.repochkCompleted.AutoHeight = False
        Me.repochkCompleted.Name = "repochkCompleted"
        Me.repochkCompleted.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'chkCancelled
        '
        Me.chkCancelled.AutoHeight = False
        Me.chkCancelled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Image
        Me.chkCancelled.Name = "chkCancelled"
        '
        'chkGroupSession
        '
        Me.chkGroupSession.AutoHeight = False
        Me.chkGroupSession.Name = "chkGroupSession"
        Me.chkGroupSession.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'ddNotes1
        '
        Me.ddNotes1.AutoHeight = False
        Me.ddNotes1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddNotes1.Name = "ddNotes1"
        Me.ddNotes1.PopupFormMinSize = New System.Drawing.Size(100, 0)
        Me.ddNotes1.ReadOnly = True
        Me.ddNotes1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ddNotes1.ShowIcon = False
        '
        'IncomingSMSReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "IncomingSMSReport"
        Me.Size = New System.Drawing.Size(797, 506)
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
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdIncomingSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIncomingSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoClientLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTimeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoReplyToMesage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repochkCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCancelled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdIncomingSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIncomingSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkCancelled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkGroupSession As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddNotes1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents repoClientLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents colContactDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessageDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSMsgID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSSessionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSResult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReminderAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoTimeEdit As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents repoReplyToMesage As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colCompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repochkCompleted As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
