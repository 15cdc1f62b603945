Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_SecureMessaging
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdServiceDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvServiceDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSiteName = New DevExpress.XtraEditors.TextEdit()
        Me.ControlNavigator1 = New DevExpress.XtraEditors.ControlNavigator()
        Me.CapricornHTTPPortTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CapricornServerAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MOUniversalIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MONameSpaceIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnMedObjectsDropFolder = New DevExpress.XtraEditors.ButtonEdit()
        Me.VelviTiaHelpHyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.chkVelviTiaActive = New DevExpress.XtraEditors.CheckEdit()
        Me.ReferralNetPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralNetUserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferralNetHelpHyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ArgusHelpHyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ArgusServerPortTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArgusServerHostnameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArgusClientUsernameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArgusClientPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.chkArgusActive = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkReferralNetActive = New DevExpress.XtraEditors.CheckEdit()
        Me.btnArgusTestConnection = New DevExpress.XtraEditors.SimpleButton()
        Me.IncomingFolderButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroupReferralNet = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferralNetHelpLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferralNetUserIDLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferralNetPasswordLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.ReferralNetCertificateStatusLabel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.ReferralNetCertificateStatus = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroupArgus = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArgusPasswordLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArgusDatabaseComputerNameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupVelviTia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.VelviTiaActiveLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MOOutputFolderLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MONamespaceIDLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MOUniversalIDLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CapricornServerLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CapricornHTTPPortLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkNotifications = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnUpdateArgusIDs = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdServiceDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvServiceDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapricornHTTPPortTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapricornServerAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MOUniversalIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MONameSpaceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMedObjectsDropFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVelviTiaActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusServerPortTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusServerHostnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusClientUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusClientPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArgusActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReferralNetActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomingFolderButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupReferralNet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetHelpLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetUserIDLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetPasswordLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetCertificateStatusLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferralNetCertificateStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupArgus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusPasswordLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArgusDatabaseComputerNameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupVelviTia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelviTiaActiveLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MOOutputFolderLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MONamespaceIDLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MOUniversalIDLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapricornServerLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapricornHTTPPortLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotifications.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdServiceDetails)
        Me.LayoutControl1.Controls.Add(Me.ControlNavigator1)
        Me.LayoutControl1.Controls.Add(Me.txtSiteName)
        Me.LayoutControl1.Controls.Add(Me.CapricornHTTPPortTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CapricornServerAddressTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MOUniversalIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MONameSpaceIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.btnMedObjectsDropFolder)
        Me.LayoutControl1.Controls.Add(Me.VelviTiaHelpHyperLinkEdit)
        Me.LayoutControl1.Controls.Add(Me.chkVelviTiaActive)
        Me.LayoutControl1.Controls.Add(Me.ReferralNetPasswordTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ReferralNetUserIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ReferralNetHelpHyperLinkEdit)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Controls.Add(Me.TextEdit2)
        Me.LayoutControl1.Controls.Add(Me.ArgusHelpHyperLinkEdit)
        Me.LayoutControl1.Controls.Add(Me.ArgusServerPortTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ArgusServerHostnameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ArgusClientUsernameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ArgusClientPasswordTextEdit)
        Me.LayoutControl1.Controls.Add(Me.chkArgusActive)
        Me.LayoutControl1.Controls.Add(Me.chkReferralNetActive)
        Me.LayoutControl1.Controls.Add(Me.btnArgusTestConnection)
        Me.LayoutControl1.Controls.Add(Me.IncomingFolderButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.chkNotifications)
        Me.LayoutControl1.Controls.Add(Me.btnUpdateArgusIDs)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem9})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1202, 411, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(424, 493)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdServiceDetails
        '
        Me.grdServiceDetails.Location = New System.Drawing.Point(31, 272)
        Me.grdServiceDetails.MainView = Me.gvServiceDetails
        Me.grdServiceDetails.Name = "grdServiceDetails"
        Me.grdServiceDetails.Size = New System.Drawing.Size(362, 146)
        Me.grdServiceDetails.TabIndex = 26
        Me.grdServiceDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvServiceDetails})
        '
        'gvServiceDetails
        '
        Me.gvServiceDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1})
        Me.gvServiceDetails.GridControl = Me.grdServiceDetails
        Me.gvServiceDetails.Name = "gvServiceDetails"
        Me.gvServiceDetails.OptionsCustomization.AllowGroup = False
        Me.gvServiceDetails.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ServiceID"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 120
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Service Category"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 221
        '
        'txtSiteName
        '
        Me.txtSiteName.EditValue = "<Site Name>"
        Me.txtSiteName.Location = New System.Drawing.Point(242, 100)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(151, 20)
        Me.txtSiteName.StyleController = Me.LayoutControl1
        Me.txtSiteName.TabIndex = 23
        '
        'ControlNavigator1
        '
        Me.ControlNavigator1.Location = New System.Drawing.Point(95, 279)
        Me.ControlNavigator1.Name = "ControlNavigator1"
        Me.ControlNavigator1.Size = New System.Drawing.Size(234, 19)
        Me.ControlNavigator1.StyleController = Me.LayoutControl1
        Me.ControlNavigator1.TabIndex = 22
        Me.ControlNavigator1.Text = "ControlNavigator1"
        '
        'CapricornHTTPPortTextEdit
        '
        Me.CapricornHTTPPortTextEdit.Location = New System.Drawing.Point(235, 95)
        Me.CapricornHTTPPortTextEdit.Name = "CapricornHTTPPortTextEdit"
        Me.CapricornHTTPPortTextEdit.Size = New System.Drawing.Size(165, 20)
        Me.CapricornHTTPPortTextEdit.StyleController = Me.LayoutControl1
        Me.CapricornHTTPPortTextEdit.TabIndex = 21
        '
        'CapricornServerAddressTextEdit
        '
        Me.CapricornServerAddressTextEdit.Location = New System.Drawing.Point(235, 71)
        Me.CapricornServerAddressTextEdit.Name = "CapricornServerAddressTextEdit"
        Me.CapricornServerAddressTextEdit.Size = New System.Drawing.Size(165, 20)
        Me.CapricornServerAddressTextEdit.StyleController = Me.LayoutControl1
        Me.CapricornServerAddressTextEdit.TabIndex = 20
        '
        'MOUniversalIDTextEdit
        '
        Me.MOUniversalIDTextEdit.Location = New System.Drawing.Point(235, 143)
        Me.MOUniversalIDTextEdit.Name = "MOUniversalIDTextEdit"
        Me.MOUniversalIDTextEdit.Size = New System.Drawing.Size(165, 20)
        Me.MOUniversalIDTextEdit.StyleController = Me.LayoutControl1
        Me.MOUniversalIDTextEdit.TabIndex = 19
        '
        'MONameSpaceIDTextEdit
        '
        Me.MONameSpaceIDTextEdit.Location = New System.Drawing.Point(235, 119)
        Me.MONameSpaceIDTextEdit.Name = "MONameSpaceIDTextEdit"
        Me.MONameSpaceIDTextEdit.Size = New System.Drawing.Size(165, 20)
        Me.MONameSpaceIDTextEdit.StyleController = Me.LayoutControl1
        Me.MONameSpaceIDTextEdit.TabIndex = 18
        '
        'btnMedObjectsDropFolder
        '
        Me.btnMedObjectsDropFolder.Location = New System.Drawing.Point(235, 167)
        Me.btnMedObjectsDropFolder.Name = "btnMedObjectsDropFolder"
        Me.btnMedObjectsDropFolder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnMedObjectsDropFolder.Size = New System.Drawing.Size(165, 20)
        Me.btnMedObjectsDropFolder.StyleController = Me.LayoutControl1
        Me.btnMedObjectsDropFolder.TabIndex = 16
        '
        'VelviTiaHelpHyperLinkEdit
        '
        Me.VelviTiaHelpHyperLinkEdit.EditValue = "VelviTia Configuration Help"
        Me.VelviTiaHelpHyperLinkEdit.Location = New System.Drawing.Point(193, 47)
        Me.VelviTiaHelpHyperLinkEdit.Name = "VelviTiaHelpHyperLinkEdit"
        Me.VelviTiaHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.VelviTiaHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VelviTiaHelpHyperLinkEdit.Properties.Caption = "VelviTia Configuration Help"
        Me.VelviTiaHelpHyperLinkEdit.Size = New System.Drawing.Size(207, 20)
        Me.VelviTiaHelpHyperLinkEdit.StyleController = Me.LayoutControl1
        Me.VelviTiaHelpHyperLinkEdit.TabIndex = 15
        '
        'chkVelviTiaActive
        '
        Me.chkVelviTiaActive.Location = New System.Drawing.Point(24, 47)
        Me.chkVelviTiaActive.Name = "chkVelviTiaActive"
        Me.chkVelviTiaActive.Properties.Caption = "Active"
        Me.chkVelviTiaActive.Size = New System.Drawing.Size(165, 19)
        Me.chkVelviTiaActive.StyleController = Me.LayoutControl1
        Me.chkVelviTiaActive.TabIndex = 14
        '
        'ReferralNetPasswordTextEdit
        '
        Me.ReferralNetPasswordTextEdit.Location = New System.Drawing.Point(240, 136)
        Me.ReferralNetPasswordTextEdit.Name = "ReferralNetPasswordTextEdit"
        Me.ReferralNetPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ReferralNetPasswordTextEdit.Size = New System.Drawing.Size(155, 20)
        Me.ReferralNetPasswordTextEdit.StyleController = Me.LayoutControl1
        Me.ReferralNetPasswordTextEdit.TabIndex = 13
        '
        'ReferralNetUserIDTextEdit
        '
        Me.ReferralNetUserIDTextEdit.Location = New System.Drawing.Point(240, 112)
        Me.ReferralNetUserIDTextEdit.Name = "ReferralNetUserIDTextEdit"
        Me.ReferralNetUserIDTextEdit.Size = New System.Drawing.Size(155, 20)
        Me.ReferralNetUserIDTextEdit.StyleController = Me.LayoutControl1
        Me.ReferralNetUserIDTextEdit.TabIndex = 12
        '
        'ReferralNetHelpHyperLinkEdit
        '
        Me.ReferralNetHelpHyperLinkEdit.EditValue = "ReferralNet Configuration Help"
        Me.ReferralNetHelpHyperLinkEdit.Location = New System.Drawing.Point(194, 71)
        Me.ReferralNetHelpHyperLinkEdit.Name = "ReferralNetHelpHyperLinkEdit"
        Me.ReferralNetHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ReferralNetHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ReferralNetHelpHyperLinkEdit.Properties.Caption = "ReferralNet Configuration Help"
        Me.ReferralNetHelpHyperLinkEdit.Size = New System.Drawing.Size(201, 20)
        Me.ReferralNetHelpHyperLinkEdit.StyleController = Me.LayoutControl1
        Me.ReferralNetHelpHyperLinkEdit.TabIndex = 11
        '
        'ArgusHelpHyperLinkEdit
        '
        Me.ArgusHelpHyperLinkEdit.EditValue = ""
        Me.ArgusHelpHyperLinkEdit.Location = New System.Drawing.Point(194, 73)
        Me.ArgusHelpHyperLinkEdit.Name = "ArgusHelpHyperLinkEdit"
        Me.ArgusHelpHyperLinkEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ArgusHelpHyperLinkEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ArgusHelpHyperLinkEdit.Properties.Caption = "Argus Configuration Help"
        Me.ArgusHelpHyperLinkEdit.Size = New System.Drawing.Size(199, 20)
        Me.ArgusHelpHyperLinkEdit.StyleController = Me.LayoutControl1
        Me.ArgusHelpHyperLinkEdit.TabIndex = 10
        '
        'ArgusServerPortTextEdit
        '
        Me.ArgusServerPortTextEdit.EditValue = "60000"
        Me.ArgusServerPortTextEdit.Location = New System.Drawing.Point(242, 148)
        Me.ArgusServerPortTextEdit.Name = "ArgusServerPortTextEdit"
        Me.ArgusServerPortTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ArgusServerPortTextEdit.StyleController = Me.LayoutControl1
        Me.ArgusServerPortTextEdit.TabIndex = 9
        '
        'ArgusServerHostnameTextEdit
        '
        Me.ArgusServerHostnameTextEdit.EditValue = "localhost"
        Me.ArgusServerHostnameTextEdit.Location = New System.Drawing.Point(242, 124)
        Me.ArgusServerHostnameTextEdit.Name = "ArgusServerHostnameTextEdit"
        Me.ArgusServerHostnameTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ArgusServerHostnameTextEdit.StyleController = Me.LayoutControl1
        Me.ArgusServerHostnameTextEdit.TabIndex = 9
        '
        'ArgusClientUsernameTextEdit
        '
        Me.ArgusClientUsernameTextEdit.EditValue = "argus"
        Me.ArgusClientUsernameTextEdit.Location = New System.Drawing.Point(242, 172)
        Me.ArgusClientUsernameTextEdit.Name = "ArgusClientUsernameTextEdit"
        Me.ArgusClientUsernameTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ArgusClientUsernameTextEdit.StyleController = Me.LayoutControl1
        Me.ArgusClientUsernameTextEdit.TabIndex = 8
        '
        'ArgusClientPasswordTextEdit
        '
        Me.ArgusClientPasswordTextEdit.EditValue = "argus"
        Me.ArgusClientPasswordTextEdit.Location = New System.Drawing.Point(242, 196)
        Me.ArgusClientPasswordTextEdit.Name = "ArgusClientPasswordTextEdit"
        Me.ArgusClientPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ArgusClientPasswordTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ArgusClientPasswordTextEdit.StyleController = Me.LayoutControl1
        Me.ArgusClientPasswordTextEdit.TabIndex = 8
        '
        'chkArgusActive
        '
        Me.chkArgusActive.Location = New System.Drawing.Point(33, 75)
        Me.chkArgusActive.Name = "chkArgusActive"
        Me.chkArgusActive.Properties.Caption = "Active"
        Me.chkArgusActive.Size = New System.Drawing.Size(155, 19)
        Me.chkArgusActive.StyleController = Me.LayoutControl1
        Me.chkArgusActive.TabIndex = 6
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "<HPIO>"
        Me.TextEdit1.Location = New System.Drawing.Point(230, 124)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.Search16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.TextEdit1.Size = New System.Drawing.Size(163, 22)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        Me.TextEdit1.TabIndex = 24
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "?@argus.com.au"
        Me.TextEdit2.Location = New System.Drawing.Point(230, 150)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.Search16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.TextEdit2.Size = New System.Drawing.Size(163, 22)
        Me.TextEdit2.StyleController = Me.LayoutControl1
        Me.TextEdit2.TabIndex = 25
        '
        'chkReferralNetActive
        '
        Me.chkReferralNetActive.Location = New System.Drawing.Point(29, 71)
        Me.chkReferralNetActive.Name = "chkReferralNetActive"
        Me.chkReferralNetActive.Properties.Caption = "Active"
        Me.chkReferralNetActive.Size = New System.Drawing.Size(161, 19)
        Me.chkReferralNetActive.StyleController = Me.LayoutControl1
        Me.chkReferralNetActive.TabIndex = 5
        '
        'btnArgusTestConnection
        '
        Me.btnArgusTestConnection.Location = New System.Drawing.Point(24, 253)
        Me.btnArgusTestConnection.Name = "btnArgusTestConnection"
        Me.btnArgusTestConnection.Size = New System.Drawing.Size(376, 22)
        Me.btnArgusTestConnection.StyleController = Me.LayoutControl1
        Me.btnArgusTestConnection.TabIndex = 27
        Me.btnArgusTestConnection.Text = "Test Connection"
        '
        'IncomingFolderButtonEdit
        '
        Me.IncomingFolderButtonEdit.Location = New System.Drawing.Point(223, 436)
        Me.IncomingFolderButtonEdit.Name = "IncomingFolderButtonEdit"
        Me.IncomingFolderButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.folder_next_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.IncomingFolderButtonEdit.Size = New System.Drawing.Size(189, 22)
        Me.IncomingFolderButtonEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.folder_next_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.folder_next_16
        ToolTipTitleItem1.Text = "Argus incoming messages"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "The location of the folder where Argus delivers incoming messages."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.IncomingFolderButtonEdit.SuperTip = SuperToolTip1
        Me.IncomingFolderButtonEdit.TabIndex = 28
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.grdServiceDetails
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 199)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(104, 150)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(366, 150)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ControlNavigator1
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 232)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(380, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TextEdit2
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(366, 26)
        Me.LayoutControlItem10.Text = "Argus Email Address (Legacy)"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(186, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TextEdit1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(366, 26)
        Me.LayoutControlItem9.Text = "HPI-O"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(186, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.TabbedControlGroup1, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(424, 493)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 279)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(404, 145)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(404, 279)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroupVelviTia})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupReferralNet})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(380, 232)
        Me.LayoutControlGroup2.Text = "ReferralNet"
        '
        'LayoutControlGroupReferralNet
        '
        Me.LayoutControlGroupReferralNet.CustomizationFormText = "ReferralNet (Site Certificate)"
        Me.LayoutControlGroupReferralNet.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.ReferralNetHelpLayoutControlItem, Me.ReferralNetUserIDLayoutControlItem, Me.ReferralNetPasswordLayoutControlItem, Me.SimpleLabelItem1, Me.ReferralNetCertificateStatusLabel, Me.SimpleLabelItem2, Me.ReferralNetCertificateStatus})
        Me.LayoutControlGroupReferralNet.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupReferralNet.Name = "LayoutControlGroupReferralNet"
        Me.LayoutControlGroupReferralNet.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupReferralNet.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroupReferralNet.Size = New System.Drawing.Size(380, 232)
        Me.LayoutControlGroupReferralNet.Text = "ReferralNet (Site Certificate)"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkReferralNetActive
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(165, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ReferralNetHelpLayoutControlItem
        '
        Me.ReferralNetHelpLayoutControlItem.Control = Me.ReferralNetHelpHyperLinkEdit
        Me.ReferralNetHelpLayoutControlItem.CustomizationFormText = "ReferralNetHelpLayoutControlItem"
        Me.ReferralNetHelpLayoutControlItem.Location = New System.Drawing.Point(165, 0)
        Me.ReferralNetHelpLayoutControlItem.Name = "ReferralNetHelpLayoutControlItem"
        Me.ReferralNetHelpLayoutControlItem.Size = New System.Drawing.Size(205, 24)
        Me.ReferralNetHelpLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReferralNetHelpLayoutControlItem.TextVisible = False
        '
        'ReferralNetUserIDLayoutControlItem
        '
        Me.ReferralNetUserIDLayoutControlItem.Control = Me.ReferralNetUserIDTextEdit
        Me.ReferralNetUserIDLayoutControlItem.CustomizationFormText = "ReferralNet UserID"
        Me.ReferralNetUserIDLayoutControlItem.Location = New System.Drawing.Point(0, 41)
        Me.ReferralNetUserIDLayoutControlItem.Name = "ReferralNetUserIDLayoutControlItem"
        Me.ReferralNetUserIDLayoutControlItem.Size = New System.Drawing.Size(370, 24)
        Me.ReferralNetUserIDLayoutControlItem.Text = "ReferralNet Account Name"
        Me.ReferralNetUserIDLayoutControlItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'ReferralNetPasswordLayoutControlItem
        '
        Me.ReferralNetPasswordLayoutControlItem.Control = Me.ReferralNetPasswordTextEdit
        Me.ReferralNetPasswordLayoutControlItem.CustomizationFormText = "ReferralNet Password"
        Me.ReferralNetPasswordLayoutControlItem.Location = New System.Drawing.Point(0, 65)
        Me.ReferralNetPasswordLayoutControlItem.Name = "ReferralNetPasswordLayoutControlItem"
        Me.ReferralNetPasswordLayoutControlItem.Size = New System.Drawing.Size(370, 24)
        Me.ReferralNetPasswordLayoutControlItem.Text = "ReferralNet Password"
        Me.ReferralNetPasswordLayoutControlItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "To enter an Individual Certificate, please use the 'User Administration' tab"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(370, 17)
        Me.SimpleLabelItem1.Text = "To enter an Individual Certificate, please use the 'User Administration' tab"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(354, 13)
        Me.SimpleLabelItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ReferralNetCertificateStatusLabel
        '
        Me.ReferralNetCertificateStatusLabel.AllowHotTrack = False
        Me.ReferralNetCertificateStatusLabel.CustomizationFormText = "Certificate Status"
        Me.ReferralNetCertificateStatusLabel.Location = New System.Drawing.Point(0, 89)
        Me.ReferralNetCertificateStatusLabel.Name = "ReferralNetCertificateStatusLabel"
        Me.ReferralNetCertificateStatusLabel.Size = New System.Drawing.Size(210, 17)
        Me.ReferralNetCertificateStatusLabel.Text = "Certificate Status"
        Me.ReferralNetCertificateStatusLabel.TextSize = New System.Drawing.Size(206, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "To install a Certificate please go to the ""Certificates"" tab"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 106)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(370, 97)
        Me.SimpleLabelItem2.Text = "To install a Certificate please go to the ""Certificates"" tab"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(270, 13)
        '
        'ReferralNetCertificateStatus
        '
        Me.ReferralNetCertificateStatus.AllowHotTrack = False
        Me.ReferralNetCertificateStatus.CustomizationFormText = "Not Installed"
        Me.ReferralNetCertificateStatus.Location = New System.Drawing.Point(210, 89)
        Me.ReferralNetCertificateStatus.Name = "ReferralNetCertificateStatus"
        Me.ReferralNetCertificateStatus.Size = New System.Drawing.Size(160, 17)
        Me.ReferralNetCertificateStatus.Text = "Not Installed"
        Me.ReferralNetCertificateStatus.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ReferralNetCertificateStatus.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupArgus, Me.LayoutControlItem12, Me.LayoutControlItem15})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(380, 232)
        Me.LayoutControlGroup3.Text = "Argus Connect"
        '
        'LayoutControlGroupArgus
        '
        Me.LayoutControlGroupArgus.CustomizationFormText = "Argus Connect"
        Me.LayoutControlGroupArgus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.ArgusPasswordLayoutControlItem, Me.ArgusDatabaseComputerNameLayoutControlItem, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8})
        Me.LayoutControlGroupArgus.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupArgus.Name = "LayoutControlGroupArgus"
        Me.LayoutControlGroupArgus.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupArgus.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroupArgus.Size = New System.Drawing.Size(380, 180)
        Me.LayoutControlGroupArgus.Text = "Argus Connect (Requires Argus V6 or above)"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkArgusActive
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(163, 27)
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'ArgusPasswordLayoutControlItem
        '
        Me.ArgusPasswordLayoutControlItem.Control = Me.ArgusClientPasswordTextEdit
        Me.ArgusPasswordLayoutControlItem.CustomizationFormText = "Argus Password (SYSDBA)"
        Me.ArgusPasswordLayoutControlItem.Location = New System.Drawing.Point(0, 123)
        Me.ArgusPasswordLayoutControlItem.Name = "ArgusPasswordLayoutControlItem"
        Me.ArgusPasswordLayoutControlItem.Size = New System.Drawing.Size(366, 24)
        Me.ArgusPasswordLayoutControlItem.Text = "Argus Client Password * (default:argus)"
        Me.ArgusPasswordLayoutControlItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'ArgusDatabaseComputerNameLayoutControlItem
        '
        Me.ArgusDatabaseComputerNameLayoutControlItem.Control = Me.ArgusServerHostnameTextEdit
        Me.ArgusDatabaseComputerNameLayoutControlItem.CustomizationFormText = "Argus Database Computer Name"
        Me.ArgusDatabaseComputerNameLayoutControlItem.Location = New System.Drawing.Point(0, 51)
        Me.ArgusDatabaseComputerNameLayoutControlItem.Name = "ArgusDatabaseComputerNameLayoutControlItem"
        Me.ArgusDatabaseComputerNameLayoutControlItem.Size = New System.Drawing.Size(366, 24)
        Me.ArgusDatabaseComputerNameLayoutControlItem.Text = "Argus Server Hostname (or IP) *"
        Me.ArgusDatabaseComputerNameLayoutControlItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ArgusHelpHyperLinkEdit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(203, 27)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ArgusServerPortTextEdit
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItem5.Text = "Argus Server Port *"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ArgusClientUsernameTextEdit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItem6.Text = "Argus Client Username * (default:argus)"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtSiteName
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(366, 24)
        Me.LayoutControlItem8.Text = "Site Name"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnArgusTestConnection
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 206)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(380, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroupVelviTia
        '
        Me.LayoutControlGroupVelviTia.CustomizationFormText = "VelviTia"
        Me.LayoutControlGroupVelviTia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.VelviTiaActiveLayoutControlItem, Me.LayoutControlItem4, Me.MOOutputFolderLayoutItem, Me.MONamespaceIDLayoutItem, Me.MOUniversalIDLayoutItem, Me.CapricornServerLayoutItem, Me.CapricornHTTPPortLayoutItem})
        Me.LayoutControlGroupVelviTia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupVelviTia.Name = "LayoutControlGroupVelviTia"
        Me.LayoutControlGroupVelviTia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVelviTia.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroupVelviTia.Size = New System.Drawing.Size(380, 232)
        Me.LayoutControlGroupVelviTia.Text = "VelviTia"
        '
        'VelviTiaActiveLayoutControlItem
        '
        Me.VelviTiaActiveLayoutControlItem.Control = Me.chkVelviTiaActive
        Me.VelviTiaActiveLayoutControlItem.CustomizationFormText = "VelviTiaActiveLayoutControlItem"
        Me.VelviTiaActiveLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.VelviTiaActiveLayoutControlItem.Name = "VelviTiaActiveLayoutControlItem"
        Me.VelviTiaActiveLayoutControlItem.Size = New System.Drawing.Size(169, 24)
        Me.VelviTiaActiveLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.VelviTiaActiveLayoutControlItem.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.VelviTiaHelpHyperLinkEdit
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(169, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'MOOutputFolderLayoutItem
        '
        Me.MOOutputFolderLayoutItem.Control = Me.btnMedObjectsDropFolder
        Me.MOOutputFolderLayoutItem.CustomizationFormText = "Output folder..."
        Me.MOOutputFolderLayoutItem.Location = New System.Drawing.Point(0, 120)
        Me.MOOutputFolderLayoutItem.Name = "MOOutputFolderLayoutItem"
        Me.MOOutputFolderLayoutItem.Size = New System.Drawing.Size(380, 112)
        Me.MOOutputFolderLayoutItem.Text = "Output folder..."
        Me.MOOutputFolderLayoutItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'MONamespaceIDLayoutItem
        '
        Me.MONamespaceIDLayoutItem.Control = Me.MONameSpaceIDTextEdit
        Me.MONamespaceIDLayoutItem.CustomizationFormText = "NameSpace ID"
        Me.MONamespaceIDLayoutItem.Location = New System.Drawing.Point(0, 72)
        Me.MONamespaceIDLayoutItem.Name = "MONamespaceIDLayoutItem"
        Me.MONamespaceIDLayoutItem.Size = New System.Drawing.Size(380, 24)
        Me.MONamespaceIDLayoutItem.Text = "NameSpace ID"
        Me.MONamespaceIDLayoutItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'MOUniversalIDLayoutItem
        '
        Me.MOUniversalIDLayoutItem.Control = Me.MOUniversalIDTextEdit
        Me.MOUniversalIDLayoutItem.CustomizationFormText = "Universal ID"
        Me.MOUniversalIDLayoutItem.Location = New System.Drawing.Point(0, 96)
        Me.MOUniversalIDLayoutItem.Name = "MOUniversalIDLayoutItem"
        Me.MOUniversalIDLayoutItem.Size = New System.Drawing.Size(380, 24)
        Me.MOUniversalIDLayoutItem.Text = "Universal ID"
        Me.MOUniversalIDLayoutItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'CapricornServerLayoutItem
        '
        Me.CapricornServerLayoutItem.Control = Me.CapricornServerAddressTextEdit
        Me.CapricornServerLayoutItem.CustomizationFormText = "Capricorn Server (name or IP Address)"
        Me.CapricornServerLayoutItem.Location = New System.Drawing.Point(0, 24)
        Me.CapricornServerLayoutItem.Name = "CapricornServerLayoutItem"
        Me.CapricornServerLayoutItem.Size = New System.Drawing.Size(380, 24)
        Me.CapricornServerLayoutItem.Text = "Capricorn Server (name or IP Address)"
        Me.CapricornServerLayoutItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'CapricornHTTPPortLayoutItem
        '
        Me.CapricornHTTPPortLayoutItem.Control = Me.CapricornHTTPPortTextEdit
        Me.CapricornHTTPPortLayoutItem.CustomizationFormText = "Capricorn HTTP Port (Default:2511)"
        Me.CapricornHTTPPortLayoutItem.Location = New System.Drawing.Point(0, 48)
        Me.CapricornHTTPPortLayoutItem.Name = "CapricornHTTPPortLayoutItem"
        Me.CapricornHTTPPortLayoutItem.Size = New System.Drawing.Size(380, 24)
        Me.CapricornHTTPPortLayoutItem.Text = "Capricorn HTTP Port (Default:2511)"
        Me.CapricornHTTPPortLayoutItem.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.IncomingFolderButtonEdit
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 424)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.OptionsToolTip.ToolTip = "The folder where Argus Messenger drops incoming"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(404, 26)
        Me.LayoutControlItem13.Text = "Incoming Message Folder"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(206, 13)
        '
        'FolderBrowserDialog1
        '
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkNotifications
        '
        Me.chkNotifications.Location = New System.Drawing.Point(223, 462)
        Me.chkNotifications.Name = "chkNotifications"
        Me.chkNotifications.Properties.Caption = ""
        Me.chkNotifications.Size = New System.Drawing.Size(189, 19)
        Me.chkNotifications.StyleController = Me.LayoutControl1
        Me.chkNotifications.TabIndex = 29
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkNotifications
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 450)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(404, 23)
        Me.LayoutControlItem14.Text = "Notify on new message arrival."
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(206, 13)
        '
        'btnUpdateArgusIDs
        '
        Me.btnUpdateArgusIDs.Location = New System.Drawing.Point(235, 227)
        Me.btnUpdateArgusIDs.Name = "btnUpdateArgusIDs"
        Me.btnUpdateArgusIDs.Size = New System.Drawing.Size(165, 22)
        Me.btnUpdateArgusIDs.StyleController = Me.LayoutControl1
        Me.btnUpdateArgusIDs.TabIndex = 30
        Me.btnUpdateArgusIDs.Text = "Update..."
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnUpdateArgusIDs
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(380, 26)
        Me.LayoutControlItem15.Text = "Update Argus Email (V5) to new ID's (V6/7)"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(206, 13)
        '
        'Options_SecureMessaging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_SecureMessaging"
        Me.Size = New System.Drawing.Size(424, 493)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdServiceDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvServiceDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapricornHTTPPortTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapricornServerAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MOUniversalIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MONameSpaceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMedObjectsDropFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVelviTiaActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetUserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusHelpHyperLinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusServerPortTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusServerHostnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusClientUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusClientPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArgusActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReferralNetActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomingFolderButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupReferralNet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetHelpLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetUserIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetPasswordLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetCertificateStatusLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralNetCertificateStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupArgus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusPasswordLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArgusDatabaseComputerNameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVelviTia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelviTiaActiveLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MOOutputFolderLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MONamespaceIDLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MOUniversalIDLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapricornServerLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapricornHTTPPortLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotifications.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents chkArgusActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReferralNetActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ArgusClientPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ArgusHelpHyperLinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ArgusServerHostnameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferralNetHelpHyperLinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ReferralNetPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferralNetUserIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkVelviTiaActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VelviTiaHelpHyperLinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents btnMedObjectsDropFolder As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CapricornHTTPPortTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CapricornServerAddressTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MOUniversalIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MONameSpaceIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroupArgus As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusPasswordLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusDatabaseComputerNameLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroupReferralNet As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferralNetHelpLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferralNetUserIDLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferralNetPasswordLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ReferralNetCertificateStatusLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ReferralNetCertificateStatus As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlGroupVelviTia As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents VelviTiaActiveLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MOOutputFolderLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MONamespaceIDLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MOUniversalIDLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CapricornServerLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CapricornHTTPPortLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusServerPortTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArgusClientUsernameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ControlNavigator1 As DevExpress.XtraEditors.ControlNavigator
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSiteName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdServiceDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvServiceDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnArgusTestConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IncomingFolderButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNotifications As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnUpdateArgusIDs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
