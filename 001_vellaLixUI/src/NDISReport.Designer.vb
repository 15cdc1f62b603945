Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NDISReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NDISReport))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Me.colSupportNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dd3rdParty = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCSV = New DevExpress.XtraEditors.SimpleButton()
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
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grdNDISReport = New DevExpress.XtraGrid.GridControl()
        Me.gvNDISReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRegNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNDISNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHours = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGSTCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthorisedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colParticipantApproved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInKindFundingProgram = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCancellationReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.chkCancelled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.chkGroupSession = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddNotes1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dd3rdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNDISReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvNDISReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCancelled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSupportNumber
        '
        Me.colSupportNumber.Caption = "SupportNumber"
        Me.colSupportNumber.FieldName = "SupportNumber"
        Me.colSupportNumber.Name = "colSupportNumber"
        Me.colSupportNumber.Visible = True
        Me.colSupportNumber.VisibleIndex = 8
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel1.MinSize = 75
        Me.SplitContainerControl1.Panel1.Text = "Appointment Summary Report"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdNDISReport)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1276, 638)
        Me.SplitContainerControl1.SplitterPosition = 191
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.dd3rdParty)
        Me.LayoutControl1.Controls.Add(Me.btnProcess)
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnCSV)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.btnSaveLayout)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.btnGo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1181, 193, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1276, 191)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(15, 107)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(559, 80)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'dd3rdParty
        '
        Me.dd3rdParty.Location = New System.Drawing.Point(122, 78)
        Me.dd3rdParty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dd3rdParty.Name = "dd3rdParty"
        Me.dd3rdParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dd3rdParty.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Last/First Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "First/Last Name")})
        Me.dd3rdParty.Size = New System.Drawing.Size(333, 22)
        Me.dd3rdParty.StyleController = Me.LayoutControl1
        Me.dd3rdParty.TabIndex = 10
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(1096, 48)
        Me.btnProcess.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(74, 27)
        Me.btnProcess.StyleController = Me.LayoutControl1
        Me.btnProcess.TabIndex = 9
        Me.btnProcess.Text = "Process"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(1096, 107)
        Me.chkFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(144, 20)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 8
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(120, 15)
        Me.dteFrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(335, 24)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(1176, 48)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 27)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'btnCSV
        '
        Me.btnCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCSV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCSV.Location = New System.Drawing.Point(1096, 81)
        Me.btnCSV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(144, 20)
        Me.btnCSV.StyleController = Me.LayoutControl1
        Me.btnCSV.TabIndex = 6
        Me.btnCSV.Text = "Export to CSV"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(1176, 15)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(64, 27)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(120, 48)
        Me.dteTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(335, 24)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 5
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Location = New System.Drawing.Point(505, 9)
        Me.btnSaveLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(177, 27)
        Me.btnSaveLayout.StyleController = Me.LayoutControl1
        Me.btnSaveLayout.TabIndex = 1
        Me.btnSaveLayout.Text = "Save Report Layout"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Location = New System.Drawing.Point(1096, 15)
        Me.btnPrintPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(74, 27)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 3
        Me.btnPrintPreview.Text = "Preview"
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(461, 15)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(94, 20)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Get data"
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1255, 202)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFrom
        Me.LayoutControlItem1.CustomizationFormText = "From..."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(446, 33)
        Me.LayoutControlItem1.Text = "Invoices From..."
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dteTo
        Me.LayoutControlItem2.CustomizationFormText = "To..."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(446, 30)
        Me.LayoutControlItem2.Text = "Invoices To ..."
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnClose
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(1161, 33)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(70, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPrintPreview
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(1081, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(80, 33)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPrint
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(1161, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(70, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkFilter
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(1081, 92)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(150, 86)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(446, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 33)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnProcess
        Me.LayoutControlItem9.Location = New System.Drawing.Point(1081, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(80, 33)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnCSV
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(1081, 66)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dd3rdParty
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(446, 29)
        Me.LayoutControlItem10.Text = "Third Party Biller"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LabelControl1
        Me.LayoutControlItem12.HighlightFocusedItem = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(565, 86)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(446, 33)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(635, 59)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(546, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(535, 33)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(565, 92)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 86)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'grdNDISReport
        '
        Me.grdNDISReport.DataMember = "Appointments"
        Me.grdNDISReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNDISReport.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdNDISReport.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdNDISReport.Location = New System.Drawing.Point(0, 0)
        Me.grdNDISReport.MainView = Me.gvNDISReport
        Me.grdNDISReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdNDISReport.Name = "grdNDISReport"
        Me.grdNDISReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkCancelled, Me.chkGroupSession, Me.ddNotes1})
        Me.grdNDISReport.Size = New System.Drawing.Size(1276, 441)
        Me.grdNDISReport.TabIndex = 0
        Me.grdNDISReport.UseEmbeddedNavigator = True
        Me.grdNDISReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNDISReport})
        '
        'gvNDISReport
        '
        Me.gvNDISReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLastName, Me.colFirstName, Me.colPractitioner, Me.colItemDescription, Me.colRegNumber, Me.colNDISNumber, Me.colFrom, Me.colTo, Me.colSupportNumber, Me.colClaimRef, Me.colQuantity, Me.colHours, Me.colUnitPrice, Me.colGSTCode, Me.colAuthorisedBy, Me.colParticipantApproved, Me.colInKindFundingProgram, Me.colClaimType, Me.colCancellationReason})
        Me.gvNDISReport.CustomizationFormBounds = New System.Drawing.Rectangle(1712, 426, 208, 189)
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colSupportNumber
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleExpression2.Expression = "[SupportNumber] Like '%Travel'"
        FormatConditionRuleExpression2.PredefinedName = "Green Fill, Green Text"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.gvNDISReport.FormatRules.Add(GridFormatRule2)
        Me.gvNDISReport.GridControl = Me.grdNDISReport
        Me.gvNDISReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "NDISNumber", Nothing, "Count: {0}")})
        Me.gvNDISReport.Images = Me.ImageCollection1
        Me.gvNDISReport.Name = "gvNDISReport"
        Me.gvNDISReport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvNDISReport.OptionsLayout.LayoutVersion = "5.6"
        Me.gvNDISReport.OptionsPrint.ExpandAllGroups = False
        Me.gvNDISReport.OptionsSelection.MultiSelect = True
        Me.gvNDISReport.OptionsView.EnableAppearanceEvenRow = True
        Me.gvNDISReport.OptionsView.EnableAppearanceOddRow = True
        Me.gvNDISReport.OptionsView.RowAutoHeight = True
        Me.gvNDISReport.OptionsView.ShowAutoFilterRow = True
        Me.gvNDISReport.OptionsView.ShowFooter = True
        Me.gvNDISReport.ViewCaption = "Appointment Summary Report"
        '
        'colLastName
        '
        Me.colLastName.Caption = "Remove Column - ClientLastName"
        Me.colLastName.FieldName = "Remove Column - ClientLastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 0
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "Remove Column - ClientFirstName"
        Me.colFirstName.FieldName = "Remove Column - ClientFirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 1
        '
        'colPractitioner
        '
        Me.colPractitioner.Caption = "Remove Column - PractitionerFullName"
        Me.colPractitioner.FieldName = "Remove Column - PractitionerFullName"
        Me.colPractitioner.Name = "colPractitioner"
        Me.colPractitioner.Visible = True
        Me.colPractitioner.VisibleIndex = 2
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Remove Column - Item Description"
        Me.colItemDescription.FieldName = "Remove Column - Item Description"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 3
        '
        'colRegNumber
        '
        Me.colRegNumber.Caption = "RegistrationNumber"
        Me.colRegNumber.FieldName = "RegistrationNumber"
        Me.colRegNumber.Name = "colRegNumber"
        Me.colRegNumber.Visible = True
        Me.colRegNumber.VisibleIndex = 4
        '
        'colNDISNumber
        '
        Me.colNDISNumber.Caption = "NDISNumber"
        Me.colNDISNumber.FieldName = "NDISNumber"
        Me.colNDISNumber.Name = "colNDISNumber"
        Me.colNDISNumber.Visible = True
        Me.colNDISNumber.VisibleIndex = 5
        '
        'colFrom
        '
        Me.colFrom.Caption = "SupportsDeliveredFrom"
        Me.colFrom.FieldName = "SupportsDeliveredFrom"
        Me.colFrom.Name = "colFrom"
        Me.colFrom.Visible = True
        Me.colFrom.VisibleIndex = 6
        '
        'colTo
        '
        Me.colTo.Caption = "SupportsDeliveredTo"
        Me.colTo.FieldName = "SupportsDeliveredTo"
        Me.colTo.Name = "colTo"
        Me.colTo.Visible = True
        Me.colTo.VisibleIndex = 7
        '
        'colClaimRef
        '
        Me.colClaimRef.Caption = "ClaimReference"
        Me.colClaimRef.FieldName = "ClaimReference"
        Me.colClaimRef.Name = "colClaimRef"
        Me.colClaimRef.Visible = True
        Me.colClaimRef.VisibleIndex = 9
        '
        'colClaimType
        '
        Me.colClaimType.Caption = "ClaimType"
        Me.colClaimType.FieldName = "ClaimType"
        Me.colClaimType.Name = "colClaimType"
        Me.colClaimType.Visible = True
        Me.colClaimType.VisibleIndex = 17
        '
        'colQuantity
        '
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 10
        '
        'colHours
        '
        Me.colHours.Caption = "Hours"
        Me.colHours.FieldName = "Hours"
        Me.colHours.Name = "colHours"
        Me.colHours.Visible = True
        Me.colHours.VisibleIndex = 11
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "UnitPrice"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 12
        '
        'colGSTCode
        '
        Me.colGSTCode.Caption = "GSTCode"
        Me.colGSTCode.FieldName = "GSTCode"
        Me.colGSTCode.Name = "colGSTCode"
        Me.colGSTCode.Visible = True
        Me.colGSTCode.VisibleIndex = 13
        '
        'colAuthorisedBy
        '
        Me.colAuthorisedBy.Caption = "AuthorisedBy"
        Me.colAuthorisedBy.FieldName = "AuthorisedBy"
        Me.colAuthorisedBy.Name = "colAuthorisedBy"
        Me.colAuthorisedBy.Visible = True
        Me.colAuthorisedBy.VisibleIndex = 14
        '
        'colParticipantApproved
        '
        Me.colParticipantApproved.Caption = "ParticipantApproved"
        Me.colParticipantApproved.FieldName = "ParticipantApproved"
        Me.colParticipantApproved.Name = "colParticipantApproved"
        Me.colParticipantApproved.Visible = True
        Me.colParticipantApproved.VisibleIndex = 15
        '
        'colInKindFundingProgram
        '
        Me.colInKindFundingProgram.Caption = "InKindFundingProgram"
        Me.colInKindFundingProgram.FieldName = "InKindFundingProgram"
        Me.colInKindFundingProgram.Name = "colInKindFundingProgram"
        Me.colInKindFundingProgram.Visible = True
        Me.colInKindFundingProgram.VisibleIndex = 16
        '
        'colCancellationReason
        '
        Me.colCancellationReason.Caption = "CancellationReason"
        Me.colCancellationReason.FieldName = "CancellationReason"
        Me.colCancellationReason.Name = "colCancellationReason"
        Me.colCancellationReason.Visible = True
        Me.colCancellationReason.VisibleIndex = 18
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'chkCancelled
        '
        Me.chkCancelled.AutoHeight = False
        Me.chkCancelled.Caption = "Check"
        Me.chkCancelled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.chkCancelled.Name = "chkCancelled"
        '
        'chkGroupSession
        '
        Me.chkGroupSession.AutoHeight = False
        Me.chkGroupSession.Caption = "Check"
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
        'NDISReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 638)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "NDISReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NDIS Export/Report"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dd3rdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNDISReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvNDISReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCancelled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnCSV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdNDISReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNDISReport As DevExpress.XtraGrid.Views.Grid.GridView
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
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkCancelled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkGroupSession As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddNotes1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRegNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNDISNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupportNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHours As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthorisedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParticipantApproved As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInKindFundingProgram As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSTCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dd3rdParty As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colClaimType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCancellationReason As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
