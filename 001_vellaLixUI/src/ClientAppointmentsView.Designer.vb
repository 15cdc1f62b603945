Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientAppointmentsView
    Inherits System.Windows.Forms.Form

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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.sbDeleteSelectedAppointments = New DevExpress.XtraEditors.SimpleButton()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.sbCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.sbOK = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.labelAppointments = New DevExpress.XtraEditors.LabelControl()
        Me.labelClient = New DevExpress.XtraEditors.LabelControl()
        Me.gcAppointments = New DevExpress.XtraGrid.GridControl()
        Me.gvAppointments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoClientProfileLUE = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoApptDateHLE = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colInvoices = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoInvoicesHLE = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colAppointmentCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCancellationReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoPractitionerLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoLocationLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoDisabledInvoicesBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lci = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoClientProfileLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoApptDateHLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoInvoicesHLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoPractitionerLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoLocationLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDisabledInvoicesBE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.sbDeleteSelectedAppointments)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit1)
        Me.LayoutControl1.Controls.Add(Me.sbCancel)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.sbOK)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.labelAppointments)
        Me.LayoutControl1.Controls.Add(Me.labelClient)
        Me.LayoutControl1.Controls.Add(Me.gcAppointments)
        Me.LayoutControl1.Controls.Add(Me.btnEmail)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(406, 316, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(784, 490)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'sbDeleteSelectedAppointments
        '
        Me.sbDeleteSelectedAppointments.Image = My.Resources.Resources.delete_16
        Me.sbDeleteSelectedAppointments.Location = New System.Drawing.Point(488, 456)
        Me.sbDeleteSelectedAppointments.Name = "sbDeleteSelectedAppointments"
        Me.sbDeleteSelectedAppointments.Size = New System.Drawing.Size(191, 22)
        Me.sbDeleteSelectedAppointments.StyleController = Me.LayoutControl1
        Me.sbDeleteSelectedAppointments.TabIndex = 19
        Me.sbDeleteSelectedAppointments.Text = "Delete Selected Appointments"
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "Go to Client record..."
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(155, 16)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.AllowFocused = False
        Me.HyperLinkEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEdit1.Properties.StartLinkOnClickingEmptySpace = False
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(568, 18)
        Me.HyperLinkEdit1.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit1.TabIndex = 20
        '
        'sbCancel
        '
        Me.sbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.sbCancel.Location = New System.Drawing.Point(693, 456)
        Me.sbCancel.Name = "sbCancel"
        Me.sbCancel.Size = New System.Drawing.Size(79, 22)
        Me.sbCancel.StyleController = Me.LayoutControl1
        Me.sbCancel.TabIndex = 19
        Me.sbCancel.Text = "Close"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(12, 456)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 9
        Me.btnPrint.Text = "Print list..."
        '
        'sbOK
        '
        Me.sbOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbOK.Image = My.Resources.Resources.calendar_16
        Me.sbOK.Location = New System.Drawing.Point(328, 456)
        Me.sbOK.Name = "sbOK"
        Me.sbOK.Size = New System.Drawing.Size(156, 22)
        Me.sbOK.StyleController = Me.LayoutControl1
        Me.sbOK.TabIndex = 18
        Me.sbOK.Text = "Open/View Appointment"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = My.Resources.Resources.calendar_32
        Me.PictureEdit1.Location = New System.Drawing.Point(727, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit1.Size = New System.Drawing.Size(45, 40)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 17
        '
        'labelAppointments
        '
        Me.labelAppointments.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.labelAppointments.Appearance.Options.UseForeColor = True
        Me.labelAppointments.Location = New System.Drawing.Point(12, 39)
        Me.labelAppointments.Name = "labelAppointments"
        Me.labelAppointments.Size = New System.Drawing.Size(66, 13)
        Me.labelAppointments.StyleController = Me.LayoutControl1
        Me.labelAppointments.TabIndex = 16
        Me.labelAppointments.Text = "Appointments"
        '
        'labelClient
        '
        Me.labelClient.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.labelClient.Appearance.Options.UseFont = True
        Me.labelClient.Location = New System.Drawing.Point(12, 12)
        Me.labelClient.Name = "labelClient"
        Me.labelClient.Size = New System.Drawing.Size(123, 23)
        Me.labelClient.StyleController = Me.LayoutControl1
        Me.labelClient.TabIndex = 15
        Me.labelClient.Text = "Smith, John A."
        '
        'gcAppointments
        '
        Me.gcAppointments.Location = New System.Drawing.Point(12, 66)
        Me.gcAppointments.MainView = Me.gvAppointments
        Me.gcAppointments.Name = "gcAppointments"
        Me.gcAppointments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoInvoicesHLE, Me.RepositoryItemCheckEdit1, Me.repoPractitionerLUE, Me.repoDisabledInvoicesBE, Me.repoApptDateHLE, Me.repoClientProfileLUE, Me.RepositoryItemCheckEdit2, Me.repoLocationLUE})
        Me.gcAppointments.Size = New System.Drawing.Size(760, 376)
        Me.gcAppointments.TabIndex = 14
        Me.gcAppointments.ToolTipController = Me.ToolTipController1
        Me.gcAppointments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointments})
        '
        'gvAppointments
        '
        Me.gvAppointments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentGUID, Me.colClientGUID, Me.colAppointmentDate, Me.colInvoices, Me.colAppointmentCancelled, Me.colCancellationReason, Me.colPractitioner, Me.colDelete, Me.colLocation})
        Me.gvAppointments.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gvAppointments.GridControl = Me.gcAppointments
        Me.gvAppointments.IndicatorWidth = 40
        Me.gvAppointments.Name = "gvAppointments"
        Me.gvAppointments.OptionsDetail.EnableMasterViewMode = False
        Me.gvAppointments.OptionsDetail.ShowDetailTabs = False
        Me.gvAppointments.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAppointments.OptionsView.ShowDetailButtons = False
        Me.gvAppointments.OptionsView.ShowGroupPanel = False
        Me.gvAppointments.OptionsView.ShowIndicator = False
        Me.gvAppointments.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAppointmentDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colAppointmentGUID
        '
        Me.colAppointmentGUID.Caption = "AppointmentGUID"
        Me.colAppointmentGUID.FieldName = "AppointmentGUID"
        Me.colAppointmentGUID.Name = "colAppointmentGUID"
        Me.colAppointmentGUID.OptionsColumn.AllowEdit = False
        Me.colAppointmentGUID.OptionsColumn.ReadOnly = True
        '
        'colClientGUID
        '
        Me.colClientGUID.AppearanceCell.Options.UseTextOptions = True
        Me.colClientGUID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colClientGUID.AppearanceHeader.Options.UseTextOptions = True
        Me.colClientGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colClientGUID.ColumnEdit = Me.repoClientProfileLUE
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.MaxWidth = 120
        Me.colClientGUID.MinWidth = 120
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowEdit = False
        Me.colClientGUID.OptionsColumn.ReadOnly = True
        Me.colClientGUID.Width = 120
        '
        'repoClientProfileLUE
        '
        Me.repoClientProfileLUE.AutoHeight = False
        Me.repoClientProfileLUE.Name = "repoClientProfileLUE"
        '
        'colAppointmentDate
        '
        Me.colAppointmentDate.AppearanceCell.Options.UseTextOptions = True
        Me.colAppointmentDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAppointmentDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colAppointmentDate.AppearanceHeader.Options.UseFont = True
        Me.colAppointmentDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colAppointmentDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAppointmentDate.Caption = "Appointment Date/Time"
        Me.colAppointmentDate.ColumnEdit = Me.repoApptDateHLE
        Me.colAppointmentDate.DisplayFormat.FormatString = "f"
        Me.colAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppointmentDate.FieldName = "AppointmentStartTime"
        Me.colAppointmentDate.Name = "colAppointmentDate"
        Me.colAppointmentDate.OptionsColumn.ReadOnly = True
        Me.colAppointmentDate.Visible = True
        Me.colAppointmentDate.VisibleIndex = 2
        Me.colAppointmentDate.Width = 220
        '
        'repoApptDateHLE
        '
        Me.repoApptDateHLE.AutoHeight = False
        Me.repoApptDateHLE.Name = "repoApptDateHLE"
        Me.repoApptDateHLE.ReadOnly = True
        Me.repoApptDateHLE.SingleClick = True
        '
        'colInvoices
        '
        Me.colInvoices.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoices.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoices.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoices.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoices.Caption = "Invoices"
        Me.colInvoices.ColumnEdit = Me.repoInvoicesHLE
        Me.colInvoices.FieldName = "AppointmentGUID"
        Me.colInvoices.MaxWidth = 85
        Me.colInvoices.MinWidth = 85
        Me.colInvoices.Name = "colInvoices"
        Me.colInvoices.OptionsColumn.ReadOnly = True
        Me.colInvoices.Visible = True
        Me.colInvoices.VisibleIndex = 4
        Me.colInvoices.Width = 85
        '
        'repoInvoicesHLE
        '
        Me.repoInvoicesHLE.AutoHeight = False
        Me.repoInvoicesHLE.Caption = "View / Edit"
        Me.repoInvoicesHLE.Name = "repoInvoicesHLE"
        Me.repoInvoicesHLE.SingleClick = True
        '
        'colAppointmentCancelled
        '
        Me.colAppointmentCancelled.AppearanceCell.Options.UseTextOptions = True
        Me.colAppointmentCancelled.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAppointmentCancelled.AppearanceHeader.Options.UseTextOptions = True
        Me.colAppointmentCancelled.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAppointmentCancelled.Caption = "Cancelled"
        Me.colAppointmentCancelled.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAppointmentCancelled.FieldName = "AppointmentCancelled"
        Me.colAppointmentCancelled.MaxWidth = 75
        Me.colAppointmentCancelled.MinWidth = 75
        Me.colAppointmentCancelled.Name = "colAppointmentCancelled"
        Me.colAppointmentCancelled.OptionsColumn.AllowEdit = False
        Me.colAppointmentCancelled.OptionsColumn.ReadOnly = True
        Me.colAppointmentCancelled.Visible = True
        Me.colAppointmentCancelled.VisibleIndex = 3
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colCancellationReason
        '
        Me.colCancellationReason.Caption = "Cancellation Reason"
        Me.colCancellationReason.FieldName = "CancellationReasonGUID"
        Me.colCancellationReason.Name = "colCancellationReason"
        '
        'colPractitioner
        '
        Me.colPractitioner.AppearanceCell.Options.UseTextOptions = True
        Me.colPractitioner.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPractitioner.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPractitioner.AppearanceHeader.Options.UseFont = True
        Me.colPractitioner.AppearanceHeader.Options.UseTextOptions = True
        Me.colPractitioner.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPractitioner.Caption = "Practitioner"
        Me.colPractitioner.ColumnEdit = Me.repoPractitionerLUE
        Me.colPractitioner.FieldName = "PractitionerID"
        Me.colPractitioner.Name = "colPractitioner"
        Me.colPractitioner.OptionsColumn.AllowEdit = False
        Me.colPractitioner.OptionsColumn.ReadOnly = True
        Me.colPractitioner.Visible = True
        Me.colPractitioner.VisibleIndex = 0
        Me.colPractitioner.Width = 189
        '
        'repoPractitionerLUE
        '
        Me.repoPractitionerLUE.AutoHeight = False
        Me.repoPractitionerLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoPractitionerLUE.Name = "repoPractitionerLUE"
        Me.repoPractitionerLUE.NullText = "(not assigned)"
        '
        'colDelete
        '
        Me.colDelete.AppearanceCell.Options.UseTextOptions = True
        Me.colDelete.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDelete.AppearanceHeader.Options.UseTextOptions = True
        Me.colDelete.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDelete.Caption = "Delete"
        Me.colDelete.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colDelete.FieldName = "IsSelected"
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Visible = True
        Me.colDelete.VisibleIndex = 5
        Me.colDelete.Width = 83
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'colLocation
        '
        Me.colLocation.AppearanceCell.Options.UseTextOptions = True
        Me.colLocation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLocation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colLocation.AppearanceHeader.Options.UseFont = True
        Me.colLocation.AppearanceHeader.Options.UseTextOptions = True
        Me.colLocation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLocation.Caption = "Location"
        Me.colLocation.ColumnEdit = Me.repoLocationLUE
        Me.colLocation.FieldName = "LabelID"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.OptionsColumn.AllowEdit = False
        Me.colLocation.OptionsColumn.ReadOnly = True
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 1
        Me.colLocation.Width = 106
        '
        'repoLocationLUE
        '
        Me.repoLocationLUE.AutoHeight = False
        Me.repoLocationLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoLocationLUE.Name = "repoLocationLUE"
        '
        'repoDisabledInvoicesBE
        '
        Me.repoDisabledInvoicesBE.AutoHeight = False
        Me.repoDisabledInvoicesBE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.info_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.info_16
        ToolTipTitleItem1.Text = "Invoice and Delete Column Information"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "<b>Invoices:</b>  'Unavailable' means that the Appointment has not been Invoiced " &
            "yet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>Delete:</b>  You can only delete Appointments that are for a fu" &
            "ture date, and have not been Invoiced."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.repoDisabledInvoicesBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "(Unavailable)", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.repoDisabledInvoicesBE.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.repoDisabledInvoicesBE.Name = "repoDisabledInvoicesBE"
        Me.repoDisabledInvoicesBE.ReadOnly = True
        Me.repoDisabledInvoicesBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'btnEmail
        '
        Me.btnEmail.Image = My.Resources.Resources.mail_16
        Me.btnEmail.Location = New System.Drawing.Point(96, 456)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(94, 22)
        Me.btnEmail.StyleController = Me.LayoutControl1
        Me.btnEmail.TabIndex = 21
        Me.btnEmail.Text = "Email list..."
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(510, 470)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.lci, Me.SimpleSeparator1, Me.EmptySpaceItem6, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 490)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gcAppointments
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(764, 380)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(764, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.labelClient
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(127, 27)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.labelAppointments
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(127, 17)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PictureEdit1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(715, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(49, 44)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(49, 44)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(49, 44)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(127, 27)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(588, 17)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 434)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(764, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(182, 444)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(134, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.sbOK
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(316, 444)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.sbCancel
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(681, 444)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(671, 444)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnPrint
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 444)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lci
        '
        Me.lci.Control = Me.HyperLinkEdit1
        Me.lci.ControlAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.lci.CustomizationFormText = "View Profile"
        Me.lci.ImageAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.lci.Location = New System.Drawing.Point(143, 0)
        Me.lci.MinSize = New System.Drawing.Size(153, 24)
        Me.lci.Name = "lci"
        Me.lci.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 2)
        Me.lci.Size = New System.Drawing.Size(572, 27)
        Me.lci.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lci.Text = "View Profile"
        Me.lci.TextSize = New System.Drawing.Size(0, 0)
        Me.lci.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(141, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 27)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(127, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(14, 27)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.sbDeleteSelectedAppointments
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(476, 444)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(195, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnEmail
        Me.LayoutControlItem10.Location = New System.Drawing.Point(84, 444)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'ClientAppointmentsView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 490)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientAppointmentsView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select an Appointment"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoClientProfileLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoApptDateHLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoInvoicesHLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoPractitionerLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoLocationLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDisabledInvoicesBE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gcAppointments As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents labelAppointments As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents sbCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoices As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoInvoicesHLE As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAppointmentCancelled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCancellationReason As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoPractitionerLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents repoDisabledInvoicesBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repoApptDateHLE As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents repoClientProfileLUE As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents lci As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents sbDeleteSelectedAppointments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoLocationLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
