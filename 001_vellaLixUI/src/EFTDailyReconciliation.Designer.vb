Namespace vellaLix.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EFTDailyReconciliation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EFTDailyReconciliation))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colReconciled = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdEFTReport = New DevExpress.XtraGrid.GridControl()
        Me.gvEFTReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferenceNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCardType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthorisationCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMerchantID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTerminalID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.chkGroupSession = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddNotes1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.grdTyroOutput = New DevExpress.XtraGrid.GridControl()
        Me.ReconciliationdetailTransactionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvTyroOutput = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltransactionlocaldatetime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyroreference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colamount1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcardtype1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmerchantreference = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsettlementdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltype = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.grdEFTReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEFTReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTyroOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReconciliationdetailTransactionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTyroOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colReconciled
        '
        Me.colReconciled.Caption = "Reconciled"
        Me.colReconciled.ColumnEdit = Me.chkReconciled
        Me.colReconciled.FieldName = "Reconciled"
        Me.colReconciled.Name = "colReconciled"
        Me.colReconciled.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colReconciled.Visible = True
        Me.colReconciled.VisibleIndex = 14
        Me.colReconciled.Width = 57
        '
        'chkReconciled
        '
        Me.chkReconciled.AutoHeight = False
        Me.chkReconciled.Caption = "Check"
        Me.chkReconciled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.chkReconciled.Name = "chkReconciled"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel1.MinSize = 75
        Me.SplitContainerControl1.Panel1.Text = "Appointment Summary Report"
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
        Me.btnPrintRight.Location = New System.Drawing.Point(997, 12)
        Me.btnPrintRight.Name = "btnPrintRight"
        Me.btnPrintRight.Size = New System.Drawing.Size(79, 22)
        Me.btnPrintRight.StyleController = Me.LayoutControl1
        Me.btnPrintRight.TabIndex = 12
        Me.btnPrintRight.Text = "Print Right"
        '
        'ddMerchantID
        '
        Me.ddMerchantID.Location = New System.Drawing.Point(117, 38)
        Me.ddMerchantID.Name = "ddMerchantID"
        Me.ddMerchantID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddMerchantID.Size = New System.Drawing.Size(164, 20)
        Me.ddMerchantID.StyleController = Me.LayoutControl1
        Me.ddMerchantID.TabIndex = 11
        '
        'btnReconcile
        '
        Me.btnReconcile.Location = New System.Drawing.Point(285, 38)
        Me.btnReconcile.Name = "btnReconcile"
        Me.btnReconcile.Size = New System.Drawing.Size(96, 22)
        Me.btnReconcile.StyleController = Me.LayoutControl1
        Me.btnReconcile.TabIndex = 10
        Me.btnReconcile.Text = "Reconcile"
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
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(164, 22)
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
        Me.btnPrintLeft.Size = New System.Drawing.Size(63, 22)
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
        Me.btnGo.Location = New System.Drawing.Point(285, 12)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(96, 22)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Load"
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem10, Me.LayoutControlItem12})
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
        Me.LayoutControlItem1.Size = New System.Drawing.Size(273, 26)
        Me.LayoutControlItem1.Text = "Reconciliation Date"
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
        Me.LayoutControlItem7.Size = New System.Drawing.Size(67, 26)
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
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(373, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 101)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 101)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(545, 106)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(273, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 26)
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
        Me.LayoutControlItem2.Location = New System.Drawing.Point(273, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(100, 80)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddMerchantID
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(273, 80)
        Me.LayoutControlItem10.Text = "Merchant ID"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnPrintRight
        Me.LayoutControlItem12.Location = New System.Drawing.Point(985, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        Me.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel1.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.grdEFTReport)
        Me.SplitContainerControl2.Panel1.ShowCaption = True
        Me.SplitContainerControl2.Panel1.Text = "EFT Transactions in vellaLix"
        Me.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerControl2.Panel2.CaptionLocation = DevExpress.Utils.Locations.Top
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.grdTyroOutput)
        Me.SplitContainerControl2.Panel2.ShowCaption = True
        Me.SplitContainerControl2.Panel2.Text = "Tyro EFT Details"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1088, 372)
        Me.SplitContainerControl2.SplitterPosition = 543
        Me.SplitContainerControl2.TabIndex = 5
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'grdEFTReport
        '
        Me.grdEFTReport.DataMember = Nothing
        Me.grdEFTReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEFTReport.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdEFTReport.Location = New System.Drawing.Point(0, 0)
        Me.grdEFTReport.MainView = Me.gvEFTReport
        Me.grdEFTReport.Name = "grdEFTReport"
        Me.grdEFTReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkReconciled, Me.chkGroupSession, Me.ddNotes1, Me.ddClient})
        Me.grdEFTReport.ShowOnlyPredefinedDetails = True
        Me.grdEFTReport.Size = New System.Drawing.Size(539, 349)
        Me.grdEFTReport.TabIndex = 0
        Me.grdEFTReport.UseEmbeddedNavigator = True
        Me.grdEFTReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEFTReport})
        '
        'gvEFTReport
        '
        Me.gvEFTReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTransactionDateTime, Me.colReferenceNumber, Me.colClientGUID, Me.colCardType, Me.colAmount, Me.colGLAmount, Me.colPractitionerID, Me.colLocationID, Me.colStatus, Me.colResult, Me.colAuthorisationCode, Me.colGLGUID, Me.colTransactionType, Me.colMerchantID, Me.colTerminalID, Me.colReconciled})
        Me.gvEFTReport.CustomizationFormBounds = New System.Drawing.Rectangle(1507, 438, 208, 189)
        Me.gvEFTReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridFormatRule1.Column = Me.colReconciled
        GridFormatRule1.ColumnApplyTo = Me.colReconciled
        GridFormatRule1.Name = "lhs_f0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Green Fill"
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.colReconciled
        GridFormatRule2.ColumnApplyTo = Me.colReconciled
        GridFormatRule2.Name = "lhs_f1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.PredefinedName = "Red Fill"
        FormatConditionRuleValue2.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvEFTReport.FormatRules.Add(GridFormatRule1)
        Me.gvEFTReport.FormatRules.Add(GridFormatRule2)
        Me.gvEFTReport.GridControl = Me.grdEFTReport
        Me.gvEFTReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "CardType", Nothing, "Count: {0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GLAmount", Nothing, "(Amount (General Ledger): SUM={0:0.##})")})
        Me.gvEFTReport.Images = Me.ImageCollection1
        Me.gvEFTReport.Name = "gvEFTReport"
        Me.gvEFTReport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvEFTReport.OptionsBehavior.Editable = False
        Me.gvEFTReport.OptionsFind.AlwaysVisible = True
        Me.gvEFTReport.OptionsFind.ClearFindOnClose = False
        Me.gvEFTReport.OptionsLayout.LayoutVersion = "5.8"
        Me.gvEFTReport.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvEFTReport.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvEFTReport.OptionsSelection.MultiSelect = True
        Me.gvEFTReport.OptionsView.ShowFooter = True
        '
        'colID
        '
        Me.colID.FieldName = "GLGUID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colTransactionDateTime
        '
        Me.colTransactionDateTime.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.colTransactionDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTransactionDateTime.FieldName = "TransactionDateTime"
        Me.colTransactionDateTime.Name = "colTransactionDateTime"
        Me.colTransactionDateTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTransactionDateTime.Visible = True
        Me.colTransactionDateTime.VisibleIndex = 0
        Me.colTransactionDateTime.Width = 84
        '
        'colReferenceNumber
        '
        Me.colReferenceNumber.Caption = "Reference Number"
        Me.colReferenceNumber.FieldName = "ReferenceNumber"
        Me.colReferenceNumber.Name = "colReferenceNumber"
        Me.colReferenceNumber.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colReferenceNumber.Visible = True
        Me.colReferenceNumber.VisibleIndex = 1
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.ColumnEdit = Me.ddClient
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 2
        Me.colClientGUID.Width = 57
        '
        'ddClient
        '
        Me.ddClient.AutoHeight = False
        Me.ddClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddClient.DisplayMember = "ClientFirstLastName"
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = ""
        Me.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.ddClient.ValueMember = "ClientGUID"
        '
        'colCardType
        '
        Me.colCardType.FieldName = "CardType"
        Me.colCardType.Name = "colCardType"
        Me.colCardType.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colCardType.Visible = True
        Me.colCardType.VisibleIndex = 3
        Me.colCardType.Width = 57
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount (EFTPOS)"
        Me.colAmount.DisplayFormat.FormatString = "c2"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 6
        '
        'colGLAmount
        '
        Me.colGLAmount.Caption = "Amount (General Ledger)"
        Me.colGLAmount.DisplayFormat.FormatString = "c2"
        Me.colGLAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGLAmount.FieldName = "GLAmount"
        Me.colGLAmount.Name = "colGLAmount"
        Me.colGLAmount.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colGLAmount.Visible = True
        Me.colGLAmount.VisibleIndex = 5
        '
        'colPractitionerID
        '
        Me.colPractitionerID.Caption = "Practitioner"
        Me.colPractitionerID.FieldName = "GLPractitionerID"
        Me.colPractitionerID.Name = "colPractitionerID"
        Me.colPractitionerID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colPractitionerID.Visible = True
        Me.colPractitionerID.VisibleIndex = 7
        '
        'colLocationID
        '
        Me.colLocationID.Caption = "Location"
        Me.colLocationID.FieldName = "GLLocationID"
        Me.colLocationID.Name = "colLocationID"
        Me.colLocationID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLocationID.Visible = True
        Me.colLocationID.VisibleIndex = 8
        '
        'colStatus
        '
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 4
        Me.colStatus.Width = 57
        '
        'colResult
        '
        Me.colResult.FieldName = "Result"
        Me.colResult.Name = "colResult"
        Me.colResult.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colResult.Visible = True
        Me.colResult.VisibleIndex = 9
        Me.colResult.Width = 57
        '
        'colAuthorisationCode
        '
        Me.colAuthorisationCode.FieldName = "AuthorisationCode"
        Me.colAuthorisationCode.Name = "colAuthorisationCode"
        Me.colAuthorisationCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colAuthorisationCode.Visible = True
        Me.colAuthorisationCode.VisibleIndex = 10
        Me.colAuthorisationCode.Width = 57
        '
        'colGLGUID
        '
        Me.colGLGUID.FieldName = "GLGUID"
        Me.colGLGUID.Name = "colGLGUID"
        Me.colGLGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colGLGUID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colTransactionType
        '
        Me.colTransactionType.FieldName = "TransactionType"
        Me.colTransactionType.Name = "colTransactionType"
        Me.colTransactionType.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTransactionType.Visible = True
        Me.colTransactionType.VisibleIndex = 11
        Me.colTransactionType.Width = 57
        '
        'colMerchantID
        '
        Me.colMerchantID.Caption = "Merchant ID"
        Me.colMerchantID.FieldName = "MerchantID"
        Me.colMerchantID.Name = "colMerchantID"
        Me.colMerchantID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colMerchantID.Visible = True
        Me.colMerchantID.VisibleIndex = 12
        '
        'colTerminalID
        '
        Me.colTerminalID.Caption = "Terminal ID"
        Me.colTerminalID.FieldName = "TerminalID"
        Me.colTerminalID.Name = "colTerminalID"
        Me.colTerminalID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTerminalID.Visible = True
        Me.colTerminalID.VisibleIndex = 13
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
        Me.grdTyroOutput.Size = New System.Drawing.Size(529, 349)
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
        Me.gvTyroOutput.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltransactionlocaldatetime, Me.coltyroreference, Me.colamount1, Me.colcardtype1, Me.colmerchantreference, Me.colsettlementdate, Me.coltype})
        Me.gvTyroOutput.GridControl = Me.grdTyroOutput
        Me.gvTyroOutput.Name = "gvTyroOutput"
        Me.gvTyroOutput.OptionsFind.AlwaysVisible = True
        Me.gvTyroOutput.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvTyroOutput.OptionsSelection.MultiSelect = True
        Me.gvTyroOutput.OptionsView.ShowFooter = True
        '
        'coltransactionlocaldatetime
        '
        Me.coltransactionlocaldatetime.Caption = "Transaction Date/Time"
        Me.coltransactionlocaldatetime.DisplayFormat.FormatString = "G"
        Me.coltransactionlocaldatetime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coltransactionlocaldatetime.FieldName = "transactionlocaldatetime"
        Me.coltransactionlocaldatetime.Name = "coltransactionlocaldatetime"
        Me.coltransactionlocaldatetime.Visible = True
        Me.coltransactionlocaldatetime.VisibleIndex = 0
        '
        'coltyroreference
        '
        Me.coltyroreference.Caption = "Reference Number"
        Me.coltyroreference.FieldName = "tyroreference"
        Me.coltyroreference.Name = "coltyroreference"
        Me.coltyroreference.Visible = True
        Me.coltyroreference.VisibleIndex = 1
        '
        'colamount1
        '
        Me.colamount1.Caption = "Amount"
        Me.colamount1.DisplayFormat.FormatString = "c2"
        Me.colamount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colamount1.FieldName = "amount"
        Me.colamount1.Name = "colamount1"
        Me.colamount1.Visible = True
        Me.colamount1.VisibleIndex = 2
        '
        'colcardtype1
        '
        Me.colcardtype1.Caption = "Card Type"
        Me.colcardtype1.FieldName = "cardtype"
        Me.colcardtype1.Name = "colcardtype1"
        Me.colcardtype1.Visible = True
        Me.colcardtype1.VisibleIndex = 3
        '
        'colmerchantreference
        '
        Me.colmerchantreference.Caption = "Merchant Reference"
        Me.colmerchantreference.FieldName = "merchantreference"
        Me.colmerchantreference.Name = "colmerchantreference"
        Me.colmerchantreference.Visible = True
        Me.colmerchantreference.VisibleIndex = 4
        '
        'colsettlementdate
        '
        Me.colsettlementdate.Caption = "Settlement Date"
        Me.colsettlementdate.FieldName = "settlementdate"
        Me.colsettlementdate.Name = "colsettlementdate"
        Me.colsettlementdate.Visible = True
        Me.colsettlementdate.VisibleIndex = 5
        '
        'coltype
        '
        Me.coltype.Caption = "Transaction Type"
        Me.coltype.FieldName = "type"
        Me.coltype.Name = "coltype"
        Me.coltype.Visible = True
        Me.coltype.VisibleIndex = 6
        '
        'EFTDailyReconciliation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1092, 514)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "EFTDailyReconciliation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EFT Daily Reconciliation"
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.grdEFTReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEFTReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTyroOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReconciliationdetailTransactionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTyroOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents btnCSV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintLeft As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdEFTReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvEFTReport As DevExpress.XtraGrid.Views.Grid.GridView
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
    Friend WithEvents colCardType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthorisationCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReconciled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnReconcile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdTyroOutput As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTyroOutput As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddMerchantID As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colMerchantID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTerminalID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferenceNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReconciliationdetailTransactionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colamount1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcardtype1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmerchantreference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsettlementdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltransactionlocaldatetime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyroreference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintRight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
