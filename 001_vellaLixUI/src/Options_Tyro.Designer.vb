Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_Tyro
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TyroEnabledCheckbox = New DevExpress.XtraEditors.CheckEdit()
        Me.lnkTyroAdapterHelp = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.lnkTyroMPHelp = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.btnTyroAdapter = New DevExpress.XtraEditors.SimpleButton()
        Me.TyroTIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TyroMIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnTyroVersion = New DevExpress.XtraEditors.SimpleButton()
        Me.TyroSiteReferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TyroLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TyroEnabledCheckbox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkTyroAdapterHelp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkTyroMPHelp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TyroTIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TyroMIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TyroSiteReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TyroLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TyroEnabledCheckbox)
        Me.LayoutControl1.Controls.Add(Me.lnkTyroAdapterHelp)
        Me.LayoutControl1.Controls.Add(Me.lnkTyroMPHelp)
        Me.LayoutControl1.Controls.Add(Me.btnTyroAdapter)
        Me.LayoutControl1.Controls.Add(Me.TyroTIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TyroMIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.btnTyroVersion)
        Me.LayoutControl1.Controls.Add(Me.TyroSiteReferenceTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TextEdit3)
        Me.LayoutControl1.Controls.Add(Me.TextEdit2)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1173, 138, 521, 508)
        Me.LayoutControl1.OptionsView.DrawAdornerLayer = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(674, 741)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TyroEnabledCheckbox
        '
        Me.TyroEnabledCheckbox.Location = New System.Drawing.Point(31, 54)
        Me.TyroEnabledCheckbox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TyroEnabledCheckbox.Name = "TyroEnabledCheckbox"
        Me.TyroEnabledCheckbox.Properties.Caption = "Tyro Enabled"
        Me.TyroEnabledCheckbox.Size = New System.Drawing.Size(612, 20)
        Me.TyroEnabledCheckbox.StyleController = Me.LayoutControl1
        Me.TyroEnabledCheckbox.TabIndex = 13
        '
        'lnkTyroAdapterHelp
        '
        Me.lnkTyroAdapterHelp.EditValue = "Setting up Tyro Terminal Adapter"
        Me.lnkTyroAdapterHelp.Location = New System.Drawing.Point(338, 108)
        Me.lnkTyroAdapterHelp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lnkTyroAdapterHelp.Name = "lnkTyroAdapterHelp"
        Me.lnkTyroAdapterHelp.Properties.Appearance.Options.UseTextOptions = True
        Me.lnkTyroAdapterHelp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lnkTyroAdapterHelp.Size = New System.Drawing.Size(305, 22)
        Me.lnkTyroAdapterHelp.StyleController = Me.LayoutControl1
        Me.lnkTyroAdapterHelp.TabIndex = 12
        '
        'lnkTyroMPHelp
        '
        Me.lnkTyroMPHelp.EditValue = "Setting up Tyro in MelreLio"
        Me.lnkTyroMPHelp.Location = New System.Drawing.Point(338, 80)
        Me.lnkTyroMPHelp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lnkTyroMPHelp.Name = "lnkTyroMPHelp"
        Me.lnkTyroMPHelp.Properties.Appearance.Options.UseTextOptions = True
        Me.lnkTyroMPHelp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lnkTyroMPHelp.Size = New System.Drawing.Size(305, 22)
        Me.lnkTyroMPHelp.StyleController = Me.LayoutControl1
        Me.lnkTyroMPHelp.TabIndex = 12
        '
        'btnTyroAdapter
        '
        Me.btnTyroAdapter.Location = New System.Drawing.Point(154, 227)
        Me.btnTyroAdapter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTyroAdapter.Name = "btnTyroAdapter"
        Me.btnTyroAdapter.Size = New System.Drawing.Size(178, 27)
        Me.btnTyroAdapter.StyleController = Me.LayoutControl1
        Me.btnTyroAdapter.TabIndex = 11
        Me.btnTyroAdapter.Text = "Tyro Adapter Control Panel..."
        '
        'TyroTIDTextEdit
        '
        Me.TyroTIDTextEdit.Location = New System.Drawing.Point(223, 184)
        Me.TyroTIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TyroTIDTextEdit.Name = "TyroTIDTextEdit"
        Me.TyroTIDTextEdit.Properties.ReadOnly = True
        Me.TyroTIDTextEdit.Size = New System.Drawing.Size(109, 22)
        Me.TyroTIDTextEdit.StyleController = Me.LayoutControl1
        Me.TyroTIDTextEdit.TabIndex = 10
        '
        'TyroMIDTextEdit
        '
        Me.TyroMIDTextEdit.Location = New System.Drawing.Point(102, 184)
        Me.TyroMIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TyroMIDTextEdit.Name = "TyroMIDTextEdit"
        Me.TyroMIDTextEdit.Properties.ReadOnly = True
        Me.TyroMIDTextEdit.Size = New System.Drawing.Size(46, 22)
        Me.TyroMIDTextEdit.StyleController = Me.LayoutControl1
        Me.TyroMIDTextEdit.TabIndex = 9
        '
        'btnTyroVersion
        '
        Me.btnTyroVersion.Location = New System.Drawing.Point(31, 227)
        Me.btnTyroVersion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTyroVersion.Name = "btnTyroVersion"
        Me.btnTyroVersion.Size = New System.Drawing.Size(84, 27)
        Me.btnTyroVersion.StyleController = Me.LayoutControl1
        Me.btnTyroVersion.TabIndex = 8
        Me.btnTyroVersion.Text = "Tyro Version"
        '
        'TyroSiteReferenceTextEdit
        '
        Me.TyroSiteReferenceTextEdit.Location = New System.Drawing.Point(136, 160)
        Me.TyroSiteReferenceTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TyroSiteReferenceTextEdit.Name = "TyroSiteReferenceTextEdit"
        Me.TyroSiteReferenceTextEdit.Size = New System.Drawing.Size(196, 22)
        Me.TyroSiteReferenceTextEdit.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Site Reference:"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "The Site Reference given to the Practice by Tyro to identify them on the Tyro sys" & _
    "tem"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem3)
        Me.TyroSiteReferenceTextEdit.SuperTip = SuperToolTip1
        Me.TyroSiteReferenceTextEdit.TabIndex = 7
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = "5.0"
        Me.TextEdit3.Location = New System.Drawing.Point(136, 136)
        Me.TextEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.ReadOnly = True
        Me.TextEdit3.Size = New System.Drawing.Size(196, 22)
        Me.TextEdit3.StyleController = Me.LayoutControl1
        Me.TextEdit3.TabIndex = 6
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "MelreLio"
        Me.TextEdit2.Location = New System.Drawing.Point(136, 108)
        Me.TextEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(196, 22)
        Me.TextEdit2.StyleController = Me.LayoutControl1
        Me.TextEdit2.TabIndex = 5
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "symeLin"
        Me.TextEdit1.Location = New System.Drawing.Point(136, 80)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(196, 22)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        Me.TextEdit1.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(674, 741)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 259)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(648, 456)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TyroLayoutGroup, Me.LayoutControlItem11})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(648, 259)
        Me.LayoutControlGroup6.Text = "Tyro EFTPOS Settings"
        '
        'TyroLayoutGroup
        '
        Me.TyroLayoutGroup.CustomizationFormText = "Tyro Settings"
        Me.TyroLayoutGroup.GroupBordersVisible = False
        Me.TyroLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.TyroLayoutGroup.Location = New System.Drawing.Point(0, 26)
        Me.TyroLayoutGroup.Name = "TyroLayoutGroup"
        Me.TyroLayoutGroup.Size = New System.Drawing.Size(618, 180)
        Me.TyroLayoutGroup.Text = "Tyro EFTPOS Settings"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(307, 28)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Vendor:"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEdit2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem2.Size = New System.Drawing.Size(307, 28)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Product Name:"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TyroSiteReferenceTextEdit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.RowIndex = 2
        Me.LayoutControlItem4.Size = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Site Reference:"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEdit3
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem3.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlItem3.Size = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Product Version:"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(100, 20)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(307, 56)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(311, 124)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnTyroVersion
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(90, 33)
        Me.LayoutControlItem5.Text = "Tyro Version"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(90, 147)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(33, 33)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TyroMIDTextEdit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(123, 43)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Default MID"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(66, 16)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TyroTIDTextEdit
        Me.LayoutControlItem7.Location = New System.Drawing.Point(123, 104)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(109, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(184, 43)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Default TID"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 16)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnTyroAdapter
        Me.LayoutControlItem8.Location = New System.Drawing.Point(123, 147)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(184, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lnkTyroMPHelp
        Me.LayoutControlItem9.Location = New System.Drawing.Point(307, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(311, 28)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lnkTyroAdapterHelp
        Me.LayoutControlItem10.Location = New System.Drawing.Point(307, 28)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(311, 28)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.TyroEnabledCheckbox
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(618, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'Options_Tyro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Options_Tyro"
        Me.Size = New System.Drawing.Size(674, 741)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TyroEnabledCheckbox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkTyroAdapterHelp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkTyroMPHelp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TyroTIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TyroMIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TyroSiteReferenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TyroLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TyroSiteReferenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TyroLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnTyroVersion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TyroTIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TyroMIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTyroAdapter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lnkTyroAdapterHelp As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents lnkTyroMPHelp As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TyroEnabledCheckbox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace
