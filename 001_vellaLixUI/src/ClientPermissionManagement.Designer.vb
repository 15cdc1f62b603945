Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientPermissionManagement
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chk4019 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4022 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4021 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4020 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4010 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4009 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4008 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4007 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4006 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4005 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4004 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4003 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4002 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4001 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk4000 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.RoleLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpcRoles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.RoleLookupEditLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xpcRolePermissions = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcPermissions = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chk4019.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4022.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4021.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4020.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4010.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4009.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4008.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4007.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4006.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4005.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4004.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4003.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4002.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4001.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk4000.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoleLookupEditLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcRolePermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chk4019)
        Me.LayoutControl1.Controls.Add(Me.chk4022)
        Me.LayoutControl1.Controls.Add(Me.chk4021)
        Me.LayoutControl1.Controls.Add(Me.chk4020)
        Me.LayoutControl1.Controls.Add(Me.chk4010)
        Me.LayoutControl1.Controls.Add(Me.chk4009)
        Me.LayoutControl1.Controls.Add(Me.chk4008)
        Me.LayoutControl1.Controls.Add(Me.chk4007)
        Me.LayoutControl1.Controls.Add(Me.chk4006)
        Me.LayoutControl1.Controls.Add(Me.chk4005)
        Me.LayoutControl1.Controls.Add(Me.chk4004)
        Me.LayoutControl1.Controls.Add(Me.chk4003)
        Me.LayoutControl1.Controls.Add(Me.chk4002)
        Me.LayoutControl1.Controls.Add(Me.chk4001)
        Me.LayoutControl1.Controls.Add(Me.chk4000)
        Me.LayoutControl1.Controls.Add(Me.btnClear)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.RoleLookUpEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(851, 211, 250, 350))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(437, 554)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chk4019
        '
        Me.chk4019.Location = New System.Drawing.Point(24, 426)
        Me.chk4019.Name = "chk4019"
        Me.chk4019.Properties.Caption = "No Access"
        Me.chk4019.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4019.Properties.RadioGroupIndex = 2
        Me.chk4019.Size = New System.Drawing.Size(372, 19)
        Me.chk4019.StyleController = Me.LayoutControl1
        Me.chk4019.TabIndex = 23
        Me.chk4019.TabStop = False
        '
        'chk4022
        '
        Me.chk4022.Location = New System.Drawing.Point(24, 495)
        Me.chk4022.Name = "chk4022"
        Me.chk4022.Properties.Caption = "Can View List Open && Edit Own Documents (4022)"
        Me.chk4022.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4022.Properties.RadioGroupIndex = 2
        Me.chk4022.Size = New System.Drawing.Size(372, 19)
        Me.chk4022.StyleController = Me.LayoutControl1
        Me.chk4022.TabIndex = 22
        Me.chk4022.TabStop = False
        '
        'chk4021
        '
        Me.chk4021.Location = New System.Drawing.Point(24, 472)
        Me.chk4021.Name = "chk4021"
        Me.chk4021.Properties.Caption = "Can View List Open && Edit All Documents (4021)"
        Me.chk4021.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4021.Properties.RadioGroupIndex = 2
        Me.chk4021.Size = New System.Drawing.Size(372, 19)
        Me.chk4021.StyleController = Me.LayoutControl1
        Me.chk4021.TabIndex = 21
        Me.chk4021.TabStop = False
        '
        'chk4020
        '
        Me.chk4020.Location = New System.Drawing.Point(24, 449)
        Me.chk4020.Name = "chk4020"
        Me.chk4020.Properties.Caption = "Can View List of Documents && Add (4020)"
        Me.chk4020.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4020.Properties.RadioGroupIndex = 2
        Me.chk4020.Size = New System.Drawing.Size(372, 19)
        Me.chk4020.StyleController = Me.LayoutControl1
        Me.chk4020.TabIndex = 20
        Me.chk4020.TabStop = False
        '
        'chk4010
        '
        Me.chk4010.Location = New System.Drawing.Point(24, 225)
        Me.chk4010.Name = "chk4010"
        Me.chk4010.Properties.Caption = "Edit Own Consultations && View All Other Consultations (4010)"
        Me.chk4010.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4010.Size = New System.Drawing.Size(372, 19)
        Me.chk4010.StyleController = Me.LayoutControl1
        Me.chk4010.TabIndex = 19
        '
        'chk4009
        '
        Me.chk4009.Location = New System.Drawing.Point(212, 202)
        Me.chk4009.Name = "chk4009"
        Me.chk4009.Properties.Caption = "Edit (4009)"
        Me.chk4009.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4009.Size = New System.Drawing.Size(184, 19)
        Me.chk4009.StyleController = Me.LayoutControl1
        Me.chk4009.TabIndex = 18
        '
        'chk4008
        '
        Me.chk4008.Location = New System.Drawing.Point(24, 202)
        Me.chk4008.Name = "chk4008"
        Me.chk4008.Properties.Caption = "View (4008)"
        Me.chk4008.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4008.Size = New System.Drawing.Size(184, 19)
        Me.chk4008.StyleController = Me.LayoutControl1
        Me.chk4008.TabIndex = 17
        '
        'chk4007
        '
        Me.chk4007.Location = New System.Drawing.Point(212, 292)
        Me.chk4007.Name = "chk4007"
        Me.chk4007.Properties.Caption = "Edit (4007)"
        Me.chk4007.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4007.Size = New System.Drawing.Size(184, 19)
        Me.chk4007.StyleController = Me.LayoutControl1
        Me.chk4007.TabIndex = 16
        '
        'chk4006
        '
        Me.chk4006.Location = New System.Drawing.Point(24, 292)
        Me.chk4006.Name = "chk4006"
        Me.chk4006.Properties.Caption = "View (4006)"
        Me.chk4006.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4006.Size = New System.Drawing.Size(184, 19)
        Me.chk4006.StyleController = Me.LayoutControl1
        Me.chk4006.TabIndex = 15
        '
        'chk4005
        '
        Me.chk4005.Location = New System.Drawing.Point(212, 68)
        Me.chk4005.Name = "chk4005"
        Me.chk4005.Properties.Caption = "Edit (4005)"
        Me.chk4005.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4005.Size = New System.Drawing.Size(184, 19)
        Me.chk4005.StyleController = Me.LayoutControl1
        Me.chk4005.TabIndex = 14
        '
        'chk4004
        '
        Me.chk4004.Location = New System.Drawing.Point(24, 68)
        Me.chk4004.Name = "chk4004"
        Me.chk4004.Properties.Caption = "View (4004)"
        Me.chk4004.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4004.Size = New System.Drawing.Size(184, 19)
        Me.chk4004.StyleController = Me.LayoutControl1
        Me.chk4004.TabIndex = 13
        '
        'chk4003
        '
        Me.chk4003.Location = New System.Drawing.Point(212, 359)
        Me.chk4003.Name = "chk4003"
        Me.chk4003.Properties.Caption = "Edit (4003)"
        Me.chk4003.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4003.Size = New System.Drawing.Size(184, 19)
        Me.chk4003.StyleController = Me.LayoutControl1
        Me.chk4003.TabIndex = 12
        '
        'chk4002
        '
        Me.chk4002.Location = New System.Drawing.Point(24, 359)
        Me.chk4002.Name = "chk4002"
        Me.chk4002.Properties.Caption = "View (4002)"
        Me.chk4002.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4002.Size = New System.Drawing.Size(184, 19)
        Me.chk4002.StyleController = Me.LayoutControl1
        Me.chk4002.TabIndex = 11
        '
        'chk4001
        '
        Me.chk4001.Location = New System.Drawing.Point(212, 135)
        Me.chk4001.Name = "chk4001"
        Me.chk4001.Properties.Caption = "Edit (4001)"
        Me.chk4001.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4001.Size = New System.Drawing.Size(184, 19)
        Me.chk4001.StyleController = Me.LayoutControl1
        Me.chk4001.TabIndex = 10
        '
        'chk4000
        '
        Me.chk4000.Location = New System.Drawing.Point(24, 135)
        Me.chk4000.Name = "chk4000"
        Me.chk4000.Properties.Caption = "View (4000)"
        Me.chk4000.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style11
        Me.chk4000.Size = New System.Drawing.Size(184, 19)
        Me.chk4000.StyleController = Me.LayoutControl1
        Me.chk4000.TabIndex = 9
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(12, 530)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(79, 22)
        Me.btnClear.StyleController = Me.LayoutControl1
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "Clear All"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(353, 530)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(55, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(257, 530)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "&OK"
        '
        'RoleLookUpEdit
        '
        Me.RoleLookUpEdit.Location = New System.Drawing.Point(36, 12)
        Me.RoleLookUpEdit.Name = "RoleLookUpEdit"
        Me.RoleLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RoleLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RoleID", "Role ID", 58, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role", "Role", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IncludeInPractitionerList", "Include In Practitioner List", 135, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.RoleLookUpEdit.Properties.DataSource = Me.xpcRoles
        Me.RoleLookUpEdit.Properties.DisplayMember = "Role"
        Me.RoleLookUpEdit.Properties.NullText = "Select a Role..."
        Me.RoleLookUpEdit.Properties.ValueMember = "RoleID"
        Me.RoleLookUpEdit.Size = New System.Drawing.Size(372, 20)
        Me.RoleLookUpEdit.StyleController = Me.LayoutControl1
        Me.RoleLookUpEdit.TabIndex = 4
        '
        'xpcRoles
        '
        Me.xpcRoles.ObjectType = GetType(vellaLix.Data.Role)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.RoleLookupEditLayoutItem, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup6, Me.LayoutControlGroup5, Me.LayoutControlGroup7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(420, 564)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'RoleLookupEditLayoutItem
        '
        Me.RoleLookupEditLayoutItem.Control = Me.RoleLookUpEdit
        Me.RoleLookupEditLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.RoleLookupEditLayoutItem.Name = "RoleLookupEditLayoutItem"
        Me.RoleLookupEditLayoutItem.Size = New System.Drawing.Size(400, 24)
        Me.RoleLookupEditLayoutItem.Text = "Role"
        Me.RoleLookupEditLayoutItem.TextSize = New System.Drawing.Size(21, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(245, 518)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(96, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(341, 518)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(59, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(83, 518)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(162, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnClear
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 518)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(400, 67)
        Me.LayoutControlGroup2.Text = "All Client Demographics"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chk4000
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chk4001
        Me.LayoutControlItem1.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 315)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(400, 67)
        Me.LayoutControlGroup3.Text = "All Client History && All Consultations"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chk4002
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chk4003
        Me.LayoutControlItem7.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(400, 67)
        Me.LayoutControlGroup4.Text = "Own Client Demographics Only"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chk4004
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chk4005
        Me.LayoutControlItem9.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem13})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(400, 90)
        Me.LayoutControlGroup6.Text = "Own Clients History && Own Consultations Only"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chk4008
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chk4010
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(376, 23)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chk4009
        Me.LayoutControlItem13.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(400, 67)
        Me.LayoutControlGroup5.Text = "Own Clients History && All Consultations"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chk4006
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chk4007
        Me.LayoutControlItem11.Location = New System.Drawing.Point(188, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(188, 23)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem15, Me.LayoutControlItem18})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 382)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(400, 136)
        Me.LayoutControlGroup7.Text = "Documents, Email, SMS && Phone History"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chk4021
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(376, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chk4022
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(376, 23)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chk4020
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(376, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chk4019
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(376, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'xpcRolePermissions
        '
        Me.xpcRolePermissions.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone
        Me.xpcRolePermissions.ObjectType = GetType(vellaLix.Data.RolePermissions)
        '
        'xpcPermissions
        '
        Me.xpcPermissions.ObjectType = GetType(vellaLix.Data.Permissions)
        '
        'ClientPermissionManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 554)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientPermissionManagement"
        Me.Text = "Client Permission Management"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chk4019.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4022.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4021.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4020.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4010.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4009.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4008.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4007.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4006.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4005.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4004.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4003.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4002.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4001.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk4000.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcRoles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoleLookupEditLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcRolePermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RoleLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RoleLookupEditLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcRolePermissions As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcPermissions As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcRoles As DevExpress.Xpo.XPCollection
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk4009 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4008 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4007 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4006 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4005 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4004 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4003 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4002 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4001 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4000 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chk4010 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk4022 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4021 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk4020 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chk4019 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
