Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HealthPointPaymentsReconciliation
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
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnCSV As DevExpress.XtraEditors.SimpleButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HealthPointPaymentsReconciliation))
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.chkReconciled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrintRight = New DevExpress.XtraEditors.SimpleButton()
        Me.ddMerchantID = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnReconcile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCSV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintLeft = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdAppPaymentsReport = New DevExpress.XtraGrid.GridControl()
        Me.gvAppPaymentsReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferenceNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRebateAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGapAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.chkGroupSession = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddNotes1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.grdTyroOutput = New DevExpress.XtraGrid.GridControl()
        Me.ReconciliationdetailTransactionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvTyroOutput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltransactionlocaldatetime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefTag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalClaimAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsettlementdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefitAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundResponseCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBSB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentReference = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.grdAppPaymentsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppPaymentsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTyroOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReconciliationdetailTransactionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTyroOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkReconciled
        '
        Me.chkReconciled.AutoHeight = False
        Me.chkReconciled.Caption = "Check"
        Me.chkReconciled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.chkReconciled.Name = "chkReconciled"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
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
        Me.SplitContainerControl1.Panel1.Text = "Appointment Summary Report"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1092, 514)
        Me.SplitContainerControl1.SplitterPosition = 126
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnPrintRight)
        Me.LayoutControl1.Controls.Add(Me.ddMerchantID)
        Me.LayoutControl1.Controls.Add(Me.btnReconcile)
        Me.LayoutControl1.Controls.Add(Me.btnProcess)
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnCSV)
        Me.LayoutControl1.Controls.Add(Me.btnPrintLeft)
        Me.LayoutControl1.Controls.Add(Me.btnSaveLayout)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.btnGo)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem9, Me.LayoutControlItem5})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(290, 148, 250, 350))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1088, 126)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPrintRight
        '
        Me.btnPrintRight.Location = New System.Drawing.Point(987, 12)
        Me.btnPrintRight.Name = "btnPrintRight"
        Me.btnPrintRight.Size = New System.Drawing.Size(89, 22)
        Me.btnPrintRight.StyleController = Me.LayoutControl1
        Me.btnPrintRight.TabIndex = 12
        Me.btnPrintRight.Text = "Print Right"
        '
        'ddMerchantID
        '
        Me.ddMerchantID.Location = New System.Drawing.Point(117, 64)
        Me.ddMerchantID.Name = "ddMerchantID"
        Me.ddMerchantID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddMerchantID.Size = New System.Drawing.Size(138, 20)
        Me.ddMerchantID.StyleController = Me.LayoutControl1
        Me.ddMerchantID.TabIndex = 11
        '
        'btnReconcile
        '
        Me.btnReconcile.Location = New System.Drawing.Point(259, 38)
        Me.btnReconcile.Name = "btnReconcile"
        Me.btnReconcile.Size = New System.Drawing.Size(157, 22)
        Me.btnReconcile.StyleController = Me.LayoutControl1
        Me.btnReconcile.TabIndex = 10
        Me.btnReconcile.Text = "Reconcile && Create Payments"
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(919, 35)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(73, 22)
        Me.btnProcess.StyleController = Me.LayoutControl1
        Me.btnProcess.TabIndex = 9
        Me.btnProcess.Text = "Process"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(930, 95)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(146, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 8
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(117, 12)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(138, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(930, 69)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(146, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'btnCSV
        '
        Me.btnCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCSV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCSV.Location = New System.Drawing.Point(930, 38)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(146, 27)
        Me.btnCSV.StyleController = Me.LayoutControl1
        Me.btnCSV.TabIndex = 6
        Me.btnCSV.Text = "Export to CSV"
        '
        'btnPrintLeft
        '
        Me.btnPrintLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintLeft.Location = New System.Drawing.Point(930, 12)
        Me.btnPrintLeft.Name = "btnPrintLeft"
        Me.btnPrintLeft.Size = New System.Drawing.Size(53, 22)
        Me.btnPrintLeft.StyleController = Me.LayoutControl1
        Me.btnPrintLeft.TabIndex = 4
        Me.btnPrintLeft.Text = "Print Left"
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Location = New System.Drawing.Point(433, 7)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(152, 22)
        Me.btnSaveLayout.StyleController = Me.LayoutControl1
        Me.btnSaveLayout.TabIndex = 1
        Me.btnSaveLayout.Text = "Save Report Layout"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Location = New System.Drawing.Point(913, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(73, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 3
        Me.btnPrintPreview.Text = "Preview"
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(259, 12)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(96, 22)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Load"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(117, 38)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject10, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(138, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 0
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
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnProcess
        Me.LayoutControlItem9.Location = New System.Drawing.Point(907, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPrintPreview
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(901, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1088, 126)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFrom
        Me.LayoutControlItem1.CustomizationFormText = "From..."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(247, 26)
        Me.LayoutControlItem1.Text = "Reconciliation From Date"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnClose
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(918, 57)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPrintLeft
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(918, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkFilter
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(918, 83)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(408, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 101)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 101)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(510, 106)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(247, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(161, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnCSV
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(918, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(150, 31)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnReconcile
        Me.LayoutControlItem2.Location = New System.Drawing.Point(247, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(161, 80)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddMerchantID
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(247, 54)
        Me.LayoutControlItem10.Text = "Merchant ID"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnPrintRight
        Me.LayoutControlItem12.Location = New System.Drawing.Point(975, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(93, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.dteTo
        Me.LayoutControlItem13.CustomizationFormText = "From..."
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(247, 26)
        Me.LayoutControlItem13.Text = "Reconciliation To Date"
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel1
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HideBorder
        Me.SplitContainerControl2.Panel1.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.grdAppPaymentsReport)
        Me.SplitContainerControl2.Panel1.ShowCaption = True
        Me.SplitContainerControl2.Panel1.Text = "HealthPoint Payments in BpAllied"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HideBorder
        Me.SplitContainerControl2.Panel2.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.grdTyroOutput)
        Me.SplitContainerControl2.Panel2.ShowCaption = True
        Me.SplitContainerControl2.Panel2.Text = "HealthPoint Payments"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1088, 379)
        Me.SplitContainerControl2.SplitterPosition = 543
        Me.SplitContainerControl2.TabIndex = 5
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'grdAppPaymentsReport
        '
        Me.grdAppPaymentsReport.DataMember = Nothing
        Me.grdAppPaymentsReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAppPaymentsReport.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdAppPaymentsReport.Location = New System.Drawing.Point(0, 0)
        Me.grdAppPaymentsReport.MainView = Me.gvAppPaymentsReport
        Me.grdAppPaymentsReport.Name = "grdAppPaymentsReport"
        Me.grdAppPaymentsReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkReconciled, Me.chkGroupSession, Me.ddNotes1, Me.ddClient})
        Me.grdAppPaymentsReport.ShowOnlyPredefinedDetails = True
        Me.grdAppPaymentsReport.Size = New System.Drawing.Size(539, 357)
        Me.grdAppPaymentsReport.TabIndex = 0
        Me.grdAppPaymentsReport.UseEmbeddedNavigator = True
        Me.grdAppPaymentsReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppPaymentsReport})
        '
        'gvAppPaymentsReport
        '
        Me.gvAppPaymentsReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colClientGUID, Me.colPractitionerID, Me.colLocationID, Me.colGLGUID, Me.colHealthFundName, Me.colReferenceNumber, Me.colTransactionDateTime, Me.colClaimAmount, Me.colRebateAmount, Me.colGapAmount, Me.colStatus, Me.colInvoiceStatus})
        Me.gvAppPaymentsReport.CustomizationFormBounds = New System.Drawing.Rectangle(1507, 438, 208, 189)
        Me.gvAppPaymentsReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridFormatRule1.Name = "lhs_f0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Green Fill"
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "lhs_f1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.PredefinedName = "Red Fill"
        FormatConditionRuleValue2.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvAppPaymentsReport.FormatRules.Add(GridFormatRule1)
        Me.gvAppPaymentsReport.FormatRules.Add(GridFormatRule2)
        Me.gvAppPaymentsReport.GridControl = Me.grdAppPaymentsReport
        Me.gvAppPaymentsReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "CardType", Nothing, "Count: {0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GLAmount", Nothing, "(Amount (General Ledger): SUM={0:0.##})")})
        Me.gvAppPaymentsReport.Images = Me.ImageCollection1
        Me.gvAppPaymentsReport.Name = "gvAppPaymentsReport"
        Me.gvAppPaymentsReport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvAppPaymentsReport.OptionsBehavior.Editable = False
        Me.gvAppPaymentsReport.OptionsFind.AlwaysVisible = True
        Me.gvAppPaymentsReport.OptionsFind.ClearFindOnClose = False
        Me.gvAppPaymentsReport.OptionsLayout.LayoutVersion = "5.8"
        Me.gvAppPaymentsReport.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAppPaymentsReport.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvAppPaymentsReport.OptionsSelection.MultiSelect = True
        Me.gvAppPaymentsReport.OptionsView.ShowFooter = True
        '
        'colID
        '
        Me.colID.FieldName = "GLGUID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.ColumnEdit = Me.ddClient
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 0
        Me.colClientGUID.Width = 57
        '
        'ddClient
        '
        Me.ddClient.AutoHeight = False
        Me.ddClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddClient.DisplayMember = "ClientFirstLastName"
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = ""
        Me.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.ddClient.ValueMember = "ClientGUID"
        '
        'colPractitionerID
        '
        Me.colPractitionerID.Caption = "Practitioner"
        Me.colPractitionerID.FieldName = "GLPractitionerID"
        Me.colPractitionerID.Name = "colPractitionerID"
        Me.colPractitionerID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPractitionerID.Visible = True
        Me.colPractitionerID.VisibleIndex = 1
        '
        'colLocationID
        '
        Me.colLocationID.Caption = "Location"
        Me.colLocationID.FieldName = "GLLocationID"
        Me.colLocationID.Name = "colLocationID"
        Me.colLocationID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colLocationID.Visible = True
        Me.colLocationID.VisibleIndex = 2
        '
        'colGLGUID
        '
        Me.colGLGUID.FieldName = "GLGUID"
        Me.colGLGUID.Name = "colGLGUID"
        Me.colGLGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGLGUID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colHealthFundName
        '
        Me.colHealthFundName.Caption = "HealthFund"
        Me.colHealthFundName.FieldName = "HealthFundName"
        Me.colHealthFundName.Name = "colHealthFundName"
        Me.colHealthFundName.Visible = True
        Me.colHealthFundName.VisibleIndex = 3
        '
        'colReferenceNumber
        '
        Me.colReferenceNumber.Caption = "Ref Tag"
        Me.colReferenceNumber.FieldName = "TransactionID"
        Me.colReferenceNumber.Name = "colReferenceNumber"
        Me.colReferenceNumber.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colReferenceNumber.Visible = True
        Me.colReferenceNumber.VisibleIndex = 4
        '
        'colTransactionDateTime
        '
        Me.colTransactionDateTime.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.colTransactionDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTransactionDateTime.FieldName = "TransactionDateTime"
        Me.colTransactionDateTime.Name = "colTransactionDateTime"
        Me.colTransactionDateTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colTransactionDateTime.Visible = True
        Me.colTransactionDateTime.VisibleIndex = 5
        Me.colTransactionDateTime.Width = 84
        '
        'colClaimAmount
        '
        Me.colClaimAmount.Caption = "Claim Amount"
        Me.colClaimAmount.DisplayFormat.FormatString = "c2"
        Me.colClaimAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colClaimAmount.FieldName = "TotalClaimAmount"
        Me.colClaimAmount.Name = "colClaimAmount"
        Me.colClaimAmount.Visible = True
        Me.colClaimAmount.VisibleIndex = 6
        '
        'colRebateAmount
        '
        Me.colRebateAmount.Caption = "Rebate Amount"
        Me.colRebateAmount.DisplayFormat.FormatString = "c2"
        Me.colRebateAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRebateAmount.FieldName = "TotalRebateAmount"
        Me.colRebateAmount.Name = "colRebateAmount"
        Me.colRebateAmount.Visible = True
        Me.colRebateAmount.VisibleIndex = 7
        '
        'colGapAmount
        '
        Me.colGapAmount.Caption = "Gap Amount"
        Me.colGapAmount.DisplayFormat.FormatString = "c2"
        Me.colGapAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGapAmount.FieldName = "TotalGapAmount"
        Me.colGapAmount.Name = "colGapAmount"
        Me.colGapAmount.Visible = True
        Me.colGapAmount.VisibleIndex = 8
        '
        'colStatus
        '
        Me.colStatus.FieldName = "ClaimStatus"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 9
        Me.colStatus.Width = 57
        '
        'colInvoiceStatus
        '
        Me.colInvoiceStatus.Caption = "Invoice Status"
        Me.colInvoiceStatus.FieldName = "InvoiceStatus"
        Me.colInvoiceStatus.Name = "colInvoiceStatus"
        Me.colInvoiceStatus.Visible = True
        Me.colInvoiceStatus.VisibleIndex = 10
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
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
        Me.ddNotes1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddNotes1.Name = "ddNotes1"
        Me.ddNotes1.PopupFormMinSize = New System.Drawing.Size(100, 0)
        Me.ddNotes1.ReadOnly = True
        Me.ddNotes1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ddNotes1.ShowIcon = False
        '
        'grdTyroOutput
        '
        Me.grdTyroOutput.DataSource = Me.ReconciliationdetailTransactionBindingSource
        Me.grdTyroOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTyroOutput.Location = New System.Drawing.Point(0, 0)
        Me.grdTyroOutput.MainView = Me.gvTyroOutput
        Me.grdTyroOutput.Name = "grdTyroOutput"
        Me.grdTyroOutput.Size = New System.Drawing.Size(536, 357)
        Me.grdTyroOutput.TabIndex = 4
        Me.grdTyroOutput.UseEmbeddedNavigator = True
        Me.grdTyroOutput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTyroOutput})
        '
        'ReconciliationdetailTransactionBindingSource
        '
        Me.ReconciliationdetailTransactionBindingSource.DataSource = GetType(TelriRa.reconciliationdetailTransaction)
        '
        'gvTyroOutput
        '
        Me.gvTyroOutput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltransactionlocaldatetime, Me.colsettlementdate, Me.colProviderID, Me.colHealthFundID, Me.colRefTag, Me.colTotalClaimAmount, Me.colBenefitAmount, Me.colHealthFundResponseCode, Me.colPaymentAmount, Me.colText, Me.colBSB, Me.colAccountNumber, Me.colPaymentReference})
        Me.gvTyroOutput.GridControl = Me.grdTyroOutput
        Me.gvTyroOutput.Name = "gvTyroOutput"
        Me.gvTyroOutput.OptionsFind.AlwaysVisible = True
        Me.gvTyroOutput.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvTyroOutput.OptionsSelection.MultiSelect = True
        Me.gvTyroOutput.OptionsView.ShowFooter = True
        '
        'coltransactionlocaldatetime
        '
        Me.coltransactionlocaldatetime.Caption = "Transaction DateTime"
        Me.coltransactionlocaldatetime.DisplayFormat.FormatString = "d"
        Me.coltransactionlocaldatetime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coltransactionlocaldatetime.FieldName = "transactiondatetime"
        Me.coltransactionlocaldatetime.Name = "coltransactionlocaldatetime"
        Me.coltransactionlocaldatetime.Visible = True
        Me.coltransactionlocaldatetime.VisibleIndex = 0
        '
        'colRefTag
        '
        Me.colRefTag.Caption = "Ref Tag"
        Me.colRefTag.FieldName = "reftag"
        Me.colRefTag.Name = "colRefTag"
        Me.colRefTag.Visible = True
        Me.colRefTag.VisibleIndex = 4
        '
        'colTotalClaimAmount
        '
        Me.colTotalClaimAmount.Caption = "Claim Amount"
        Me.colTotalClaimAmount.DisplayFormat.FormatString = "c2"
        Me.colTotalClaimAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalClaimAmount.FieldName = "totalclaimamount"
        Me.colTotalClaimAmount.Name = "colTotalClaimAmount"
        Me.colTotalClaimAmount.Visible = True
        Me.colTotalClaimAmount.VisibleIndex = 5
        '
        'colsettlementdate
        '
        Me.colsettlementdate.Caption = "Settlement DateTime"
        Me.colsettlementdate.DisplayFormat.FormatString = "d"
        Me.colsettlementdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colsettlementdate.FieldName = "settlementdatetime"
        Me.colsettlementdate.Name = "colsettlementdate"
        Me.colsettlementdate.Visible = True
        Me.colsettlementdate.VisibleIndex = 1
        '
        'colProviderID
        '
        Me.colProviderID.Caption = "Provider ID"
        Me.colProviderID.FieldName = "ProviderID"
        Me.colProviderID.Name = "colProviderID"
        Me.colProviderID.Visible = True
        Me.colProviderID.VisibleIndex = 2
        '
        'colHealthFundID
        '
        Me.colHealthFundID.Caption = "HealthFund ID"
        Me.colHealthFundID.FieldName = "privatehealthfundid"
        Me.colHealthFundID.Name = "colHealthFundID"
        Me.colHealthFundID.Visible = True
        Me.colHealthFundID.VisibleIndex = 3
        '
        'colBenefitAmount
        '
        Me.colBenefitAmount.Caption = "Benefit Amount"
        Me.colBenefitAmount.DisplayFormat.FormatString = "c2"
        Me.colBenefitAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefitAmount.FieldName = "privatehealthfundtotalbenefitamount"
        Me.colBenefitAmount.Name = "colBenefitAmount"
        Me.colBenefitAmount.Visible = True
        Me.colBenefitAmount.VisibleIndex = 6
        '
        'colHealthFundResponseCode
        '
        Me.colHealthFundResponseCode.Caption = "HealthFund Response Code"
        Me.colHealthFundResponseCode.FieldName = "privatehealthfundresponsecode"
        Me.colHealthFundResponseCode.Name = "colHealthFundResponseCode"
        Me.colHealthFundResponseCode.Visible = True
        Me.colHealthFundResponseCode.VisibleIndex = 7
        '
        'colPaymentAmount
        '
        Me.colPaymentAmount.Caption = "Payment Amount"
        Me.colPaymentAmount.DisplayFormat.FormatString = "c2"
        Me.colPaymentAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPaymentAmount.FieldName = "paymentamount"
        Me.colPaymentAmount.Name = "colPaymentAmount"
        Me.colPaymentAmount.Visible = True
        Me.colPaymentAmount.VisibleIndex = 8
        '
        'colText
        '
        Me.colText.Caption = "Text"
        Me.colText.FieldName = "text"
        Me.colText.Name = "colText"
        Me.colText.Visible = True
        Me.colText.VisibleIndex = 9
        '
        'colBSB
        '
        Me.colBSB.Caption = "BSB"
        Me.colBSB.FieldName = "bsb"
        Me.colBSB.Name = "colBSB"
        Me.colBSB.Visible = True
        Me.colBSB.VisibleIndex = 10
        '
        'colAccountNumber
        '
        Me.colAccountNumber.Caption = "Account Number"
        Me.colAccountNumber.FieldName = "Accountnumber"
        Me.colAccountNumber.Name = "colAccountNumber"
        Me.colAccountNumber.Visible = True
        Me.colAccountNumber.VisibleIndex = 11
        '
        'colPaymentReference
        '
        Me.colPaymentReference.Caption = "Payment Reference"
        Me.colPaymentReference.FieldName = "paymentreference"
        Me.colPaymentReference.Name = "colPaymentReference"
        Me.colPaymentReference.Visible = True
        Me.colPaymentReference.VisibleIndex = 12
        '
        'HealthPointPaymentsReconciliation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1092, 514)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "HealthPointPaymentsReconciliation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HealthPoint Payments Reconciliation"
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.grdAppPaymentsReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppPaymentsReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTyroOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReconciliationdetailTransactionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTyroOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintLeft As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdAppPaymentsReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppPaymentsReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSaveLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkReconciled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents chkGroupSession As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddNotes1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnReconcile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdTyroOutput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTyroOutput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddMerchantID As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colReferenceNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReconciliationdetailTransactionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colTotalClaimAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsettlementdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltransactionlocaldatetime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefTag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintRight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colInvoiceStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRebateAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGapAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefitAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundResponseCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBSB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentReference As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
