Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientExportExtended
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientExportExtended))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnExportContactDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetData = New DevExpress.XtraEditors.SimpleButton()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.grdClients = New DevExpress.XtraGrid.GridControl()
        Me.AddressBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateOfBirth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientAge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastAppointmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentsCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGender = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMailingList = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.mailingListCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colThirdPartyBillableGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEthnicity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaritalStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRedFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRedFlagNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitionerFullName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoPractitionersMEE = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colAppointmentsThisYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGoToClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnGoToClient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colPrimaryPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mailingListCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoPractitionersMEE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnExportContactDetails)
        Me.LayoutControl1.Controls.Add(Me.btnGetData)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.RadioGroup1)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.grdClients)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1184, 640)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(1000, 99)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(160, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 13
        '
        'btnExportContactDetails
        '
        Me.btnExportContactDetails.Image = My.Resources.Resources.next_16
        Me.btnExportContactDetails.Location = New System.Drawing.Point(112, 606)
        Me.btnExportContactDetails.Name = "btnExportContactDetails"
        Me.btnExportContactDetails.Size = New System.Drawing.Size(196, 22)
        Me.btnExportContactDetails.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Appearance.Image = My.Resources.Resources.next_16
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.Resources.next_16
        ToolTipTitleItem3.Text = "Export Contact Details..."
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Export the Contact Details for the Clients shown in the list above."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnExportContactDetails.SuperTip = SuperToolTip3
        Me.btnExportContactDetails.TabIndex = 12
        Me.btnExportContactDetails.Text = "Export Contact Details..."
        '
        'btnGetData
        '
        Me.btnGetData.Image = My.Resources.Resources.next_16
        Me.btnGetData.Location = New System.Drawing.Point(832, 99)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(164, 22)
        Me.btnGetData.StyleController = Me.LayoutControl1
        Me.btnGetData.TabIndex = 11
        Me.btnGetData.Text = "Go"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Enabled = False
        Me.dteTo.Location = New System.Drawing.Point(1055, 64)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(105, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 10
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Enabled = False
        Me.dteFrom.Location = New System.Drawing.Point(887, 64)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(109, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 9
        '
        'RadioGroup1
        '
        Me.RadioGroup1.EditValue = 1
        Me.RadioGroup1.Location = New System.Drawing.Point(237, 64)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Month"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "6 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(12, "12 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All Clients"), New DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Date Range")})
        Me.RadioGroup1.Size = New System.Drawing.Size(591, 31)
        Me.RadioGroup1.StyleController = Me.LayoutControl1
        Me.RadioGroup1.TabIndex = 8
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.Location = New System.Drawing.Point(596, 606)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(279, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "Output to Excel"
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.cancel_16
        Me.btnClose.Location = New System.Drawing.Point(879, 606)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(293, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = My.Resources.Resources.printer_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(312, 606)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(280, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 5
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'grdClients
        '
        Me.grdClients.DataSource = Me.AddressBindingSource
        Me.grdClients.Location = New System.Drawing.Point(24, 125)
        Me.grdClients.MainView = Me.gvClients
        Me.grdClients.Name = "grdClients"
        Me.grdClients.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.mailingListCheckEdit, Me.btnGoToClient, Me.repoPractitionersMEE})
        Me.grdClients.Size = New System.Drawing.Size(1136, 465)
        Me.grdClients.TabIndex = 4
        Me.grdClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClients})
        '
        'AddressBindingSource
        '
        Me.AddressBindingSource.DataMember = "Appointments"
        '
        'gvClients
        '
        Me.gvClients.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvClients.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvClients.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvClients.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvClients.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvClients.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvClients.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvClients.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvClients.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.gvClients.Appearance.Empty.Options.UseBackColor = True
        Me.gvClients.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvClients.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gvClients.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvClients.Appearance.EvenRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvClients.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvClients.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvClients.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvClients.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvClients.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvClients.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.gvClients.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvClients.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvClients.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.gvClients.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvClients.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvClients.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvClients.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvClients.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(157, Byte), Integer))
        Me.gvClients.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.gvClients.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvClients.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvClients.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvClients.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvClients.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvClients.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvClients.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.gvClients.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvClients.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvClients.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvClients.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvClients.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvClients.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.gvClients.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.gvClients.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvClients.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvClients.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvClients.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvClients.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvClients.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvClients.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvClients.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvClients.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvClients.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvClients.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvClients.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvClients.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvClients.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvClients.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.OddRow.Options.UseBackColor = True
        Me.gvClients.Appearance.OddRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.OddRow.Options.UseForeColor = True
        Me.gvClients.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvClients.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.gvClients.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.gvClients.Appearance.Preview.Options.UseBackColor = True
        Me.gvClients.Appearance.Preview.Options.UseFont = True
        Me.gvClients.Appearance.Preview.Options.UseForeColor = True
        Me.gvClients.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gvClients.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.Row.Options.UseBackColor = True
        Me.gvClients.Appearance.Row.Options.UseForeColor = True
        Me.gvClients.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.gvClients.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.gvClients.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvClients.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.gvClients.Appearance.SelectedRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.gvClients.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.gvClients.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvClients.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvClients.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvClients.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.gvClients.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvClients.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.gvClients.Appearance.VertLine.Options.UseBackColor = True
        Me.gvClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID, Me.colFirstName, Me.colLastName, Me.colDateOfBirth, Me.colClientID, Me.colClientAge, Me.colFirstAppointmentDate, Me.colLastAppointmentDate, Me.colAppointmentQty, Me.colAppointmentsCancelled, Me.colGender, Me.colMailingList, Me.colThirdPartyBillableGUID, Me.colInactive, Me.colEthnicity, Me.colMaritalStatus, Me.colRedFlag, Me.colRedFlagNote, Me.colPractitionerFullName, Me.colAppointmentsThisYear, Me.colPrimaryPractitioner, Me.colGoToClient})
        Me.gvClients.GridControl = Me.grdClients
        Me.gvClients.Name = "gvClients"
        Me.gvClients.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.gvClients.OptionsLayout.LayoutVersion = "21"
        Me.gvClients.OptionsSelection.MultiSelect = True
        Me.gvClients.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.gvClients.OptionsView.EnableAppearanceEvenRow = True
        Me.gvClients.OptionsView.EnableAppearanceOddRow = True
        Me.gvClients.OptionsView.ShowAutoFilterRow = True
        Me.gvClients.OptionsView.ShowFooter = True
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "ClientGUID"
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowEdit = False
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "First"
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.OptionsColumn.AllowEdit = False
        Me.colFirstName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 0
        Me.colFirstName.Width = 85
        '
        'colLastName
        '
        Me.colLastName.Caption = "Last"
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.OptionsColumn.AllowEdit = False
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 1
        Me.colLastName.Width = 85
        '
        'colDateOfBirth
        '
        Me.colDateOfBirth.Caption = "D.O.B."
        Me.colDateOfBirth.FieldName = "DateOfBirth"
        Me.colDateOfBirth.Name = "colDateOfBirth"
        Me.colDateOfBirth.OptionsColumn.AllowEdit = False
        Me.colDateOfBirth.Visible = True
        Me.colDateOfBirth.VisibleIndex = 2
        Me.colDateOfBirth.Width = 85
        '
        'colClientID
        '
        Me.colClientID.Caption = "ClientID"
        Me.colClientID.FieldName = "ClientID"
        Me.colClientID.Name = "colClientID"
        Me.colClientID.OptionsColumn.AllowEdit = False
        Me.colClientID.Visible = True
        Me.colClientID.VisibleIndex = 3
        '
        'colClientAge
        '
        Me.colClientAge.Caption = "Age"
        Me.colClientAge.FieldName = "ClientAge"
        Me.colClientAge.Name = "colClientAge"
        Me.colClientAge.OptionsColumn.AllowEdit = False
        Me.colClientAge.Visible = True
        Me.colClientAge.VisibleIndex = 4
        Me.colClientAge.Width = 85
        '
        'colFirstAppointmentDate
        '
        Me.colFirstAppointmentDate.Caption = "First Appt"
        Me.colFirstAppointmentDate.FieldName = "FirstAppointmentDate"
        Me.colFirstAppointmentDate.Name = "colFirstAppointmentDate"
        Me.colFirstAppointmentDate.OptionsColumn.AllowEdit = False
        Me.colFirstAppointmentDate.Visible = True
        Me.colFirstAppointmentDate.VisibleIndex = 5
        Me.colFirstAppointmentDate.Width = 85
        '
        'colLastAppointmentDate
        '
        Me.colLastAppointmentDate.Caption = "Last Appt"
        Me.colLastAppointmentDate.FieldName = "LastAppointmentDate"
        Me.colLastAppointmentDate.Name = "colLastAppointmentDate"
        Me.colLastAppointmentDate.OptionsColumn.AllowEdit = False
        Me.colLastAppointmentDate.Visible = True
        Me.colLastAppointmentDate.VisibleIndex = 6
        Me.colLastAppointmentDate.Width = 85
        '
        'colAppointmentQty
        '
        Me.colAppointmentQty.Caption = "Appt Qty"
        Me.colAppointmentQty.FieldName = "AppointmentQty"
        Me.colAppointmentQty.Name = "colAppointmentQty"
        Me.colAppointmentQty.OptionsColumn.AllowEdit = False
        Me.colAppointmentQty.Visible = True
        Me.colAppointmentQty.VisibleIndex = 7
        Me.colAppointmentQty.Width = 85
        '
        'colAppointmentsCancelled
        '
        Me.colAppointmentsCancelled.Caption = "Cancelled Qty"
        Me.colAppointmentsCancelled.FieldName = "AppointmentsCancelled"
        Me.colAppointmentsCancelled.Name = "colAppointmentsCancelled"
        Me.colAppointmentsCancelled.OptionsColumn.AllowEdit = False
        Me.colAppointmentsCancelled.Visible = True
        Me.colAppointmentsCancelled.VisibleIndex = 8
        Me.colAppointmentsCancelled.Width = 95
        '
        'colGender
        '
        Me.colGender.Caption = "Gender"
        Me.colGender.FieldName = "Gender"
        Me.colGender.Name = "colGender"
        Me.colGender.OptionsColumn.AllowEdit = False
        Me.colGender.Visible = True
        Me.colGender.VisibleIndex = 9
        Me.colGender.Width = 82
        '
        'colMailingList
        '
        Me.colMailingList.Caption = "Mailing List"
        Me.colMailingList.ColumnEdit = Me.mailingListCheckEdit
        Me.colMailingList.FieldName = "MailingList"
        Me.colMailingList.Name = "colMailingList"
        Me.colMailingList.OptionsColumn.AllowEdit = False
        Me.colMailingList.Visible = True
        Me.colMailingList.VisibleIndex = 10
        Me.colMailingList.Width = 82
        '
        'mailingListCheckEdit
        '
        Me.mailingListCheckEdit.AutoHeight = False
        Me.mailingListCheckEdit.Caption = "Check"
        Me.mailingListCheckEdit.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.mailingListCheckEdit.Name = "mailingListCheckEdit"
        '
        'colThirdPartyBillableGUID
        '
        Me.colThirdPartyBillableGUID.Caption = "ThirdPartyBillableGUID"
        Me.colThirdPartyBillableGUID.FieldName = "ThirdPartyBillableGUID"
        Me.colThirdPartyBillableGUID.Name = "colThirdPartyBillableGUID"
        Me.colThirdPartyBillableGUID.OptionsColumn.AllowEdit = False
        '
        'colInactive
        '
        Me.colInactive.Caption = "Inactive"
        Me.colInactive.ColumnEdit = Me.mailingListCheckEdit
        Me.colInactive.FieldName = "Deceased"
        Me.colInactive.Name = "colInactive"
        Me.colInactive.OptionsColumn.AllowEdit = False
        Me.colInactive.Visible = True
        Me.colInactive.VisibleIndex = 11
        Me.colInactive.Width = 82
        '
        'colEthnicity
        '
        Me.colEthnicity.Caption = "Ethnicity"
        Me.colEthnicity.FieldName = "Ethnicity"
        Me.colEthnicity.Name = "colEthnicity"
        Me.colEthnicity.OptionsColumn.AllowEdit = False
        Me.colEthnicity.Visible = True
        Me.colEthnicity.VisibleIndex = 12
        Me.colEthnicity.Width = 93
        '
        'colMaritalStatus
        '
        Me.colMaritalStatus.Caption = "Marital Status"
        Me.colMaritalStatus.FieldName = "MaritalStatus"
        Me.colMaritalStatus.Name = "colMaritalStatus"
        Me.colMaritalStatus.Visible = True
        Me.colMaritalStatus.VisibleIndex = 16
        '
        'colRedFlag
        '
        Me.colRedFlag.Caption = "RedFlag"
        Me.colRedFlag.FieldName = "RedFlag"
        Me.colRedFlag.Name = "colRedFlag"
        Me.colRedFlag.Visible = True
        Me.colRedFlag.VisibleIndex = 17
        '
        'colRedFlagNote
        '
        Me.colRedFlagNote.Caption = "RedFlagNote"
        Me.colRedFlagNote.FieldName = "RedFlagNote"
        Me.colRedFlagNote.Name = "colRedFlagNote"
        Me.colRedFlagNote.Visible = True
        Me.colRedFlagNote.VisibleIndex = 18
        '
        'colPractitionerFullName
        '
        Me.colPractitionerFullName.Caption = "Practitioner/s"
        Me.colPractitionerFullName.ColumnEdit = Me.repoPractitionersMEE
        Me.colPractitionerFullName.FieldName = "PractitionerFullName"
        Me.colPractitionerFullName.MinWidth = 200
        Me.colPractitionerFullName.Name = "colPractitionerFullName"
        Me.colPractitionerFullName.OptionsColumn.ReadOnly = True
        Me.colPractitionerFullName.Visible = True
        Me.colPractitionerFullName.VisibleIndex = 13
        Me.colPractitionerFullName.Width = 200
        '
        'repoPractitionersMEE
        '
        Me.repoPractitionersMEE.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.repoPractitionersMEE.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.repoPractitionersMEE.AutoHeight = False
        Me.repoPractitionersMEE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK)})
        Me.repoPractitionersMEE.Name = "repoPractitionersMEE"
        Me.repoPractitionersMEE.NullText = "(unassigned)"
        Me.repoPractitionersMEE.ReadOnly = True
        Me.repoPractitionersMEE.ShowIcon = False
        '
        'colAppointmentsThisYear
        '
        Me.colAppointmentsThisYear.Caption = "Appt This Year"
        Me.colAppointmentsThisYear.FieldName = "AppointmentsThisYear"
        Me.colAppointmentsThisYear.Name = "colAppointmentsThisYear"
        Me.colAppointmentsThisYear.OptionsColumn.AllowEdit = False
        Me.colAppointmentsThisYear.Visible = True
        Me.colAppointmentsThisYear.VisibleIndex = 14
        '
        'colGoToClient
        '
        Me.colGoToClient.Caption = "Go to Client..."
        Me.colGoToClient.ColumnEdit = Me.btnGoToClient
        Me.colGoToClient.Name = "colGoToClient"
        Me.colGoToClient.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGoToClient.OptionsColumn.AllowIncrementalSearch = False
        Me.colGoToClient.OptionsColumn.AllowMove = False
        Me.colGoToClient.OptionsColumn.AllowShowHide = False
        Me.colGoToClient.Visible = True
        Me.colGoToClient.VisibleIndex = 19
        '
        'btnGoToClient
        '
        Me.btnGoToClient.AutoHeight = False
        Me.btnGoToClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.btnGoToClient.Name = "btnGoToClient"
        Me.btnGoToClient.ReadOnly = True
        Me.btnGoToClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1184, 640)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnPrintPreview
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(300, 594)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(284, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnClose
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(867, 594)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(297, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnExcel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(584, 594)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(283, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 594)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(100, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.clients_32
        Me.LayoutControlGroup2.CustomizationFormText = "Client Details... All Clients Shown here. The list can be filtered or sorted and " &
    "Exported to Excel or Printed.  Options in Print Preview include saving as PDF or " &
    "in other formats."
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.LayoutControlItem10})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1164, 594)
        Me.LayoutControlGroup2.Text = "All Clients are shown here. The list can be filtered or sorted and Exported to Ex" &
    "cel or Printed.  Options in Print Preview include saving as PDF or in other form" &
    "ats."
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlItem1.Control = Me.grdClients
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 61)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1140, 469)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RadioGroup1
        Me.LayoutControlItem5.CustomizationFormText = "Show me all Clients with Appts in the last ..."
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(808, 35)
        Me.LayoutControlItem5.Text = "Show me all Clients with Appts in the last ..."
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(210, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.dteFrom
        Me.LayoutControlItem6.CustomizationFormText = "From"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(808, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(168, 35)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(168, 35)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(168, 35)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "From"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.dteTo
        Me.LayoutControlItem7.CustomizationFormText = "To   "
        Me.LayoutControlItem7.Location = New System.Drawing.Point(976, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(164, 35)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(164, 35)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(164, 35)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "To   "
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnGetData
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(808, 35)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 35)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(808, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkFilter
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(976, 35)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(164, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnExportContactDetails
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(100, 594)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(200, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'colPrimaryPractitioner
        '
        Me.colPrimaryPractitioner.Caption = "Primary Practitioner"
        Me.colPrimaryPractitioner.FieldName = "ClientPractitionerName"
        Me.colPrimaryPractitioner.Name = "colPrimaryPractitioner"
        Me.colPrimaryPractitioner.Visible = True
        Me.colPrimaryPractitioner.VisibleIndex = 18
        '
        'ClientExportExtended
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 640)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientExportExtended"
        Me.Text = "Client List"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mailingListCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoPractitionersMEE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoToClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AddressBindingSource As BindingSource
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateOfBirth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientAge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastAppointmentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents colGender As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMailingList As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colThirdPartyBillableGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEthnicity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAppointmentsCancelled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGetData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colPractitionerFullName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mailingListCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnExportContactDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAppointmentsThisYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGoToClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGoToClient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colMaritalStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoPractitionersMEE As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colRedFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRedFlagNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrimaryPractitioner As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
