<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Options_MYOB
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblMYOBFileFinYear = New DevExpress.XtraEditors.LabelControl()
        Me.txtMYOBFileName = New DevExpress.XtraEditors.TextEdit()
        Me.txtMYOBPassword = New DevExpress.XtraEditors.TextEdit()
        Me.txtMYOBUsername = New DevExpress.XtraEditors.TextEdit()
        Me.btnMYOBSelectFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMYOBUri = New DevExpress.XtraEditors.TextEdit()
        Me.chkCloud = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtMYOBFileName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMYOBSelectFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMYOBUri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCloud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblMYOBFileFinYear)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBFileName)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBPassword)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBUsername)
        Me.LayoutControl1.Controls.Add(Me.btnMYOBSelectFile)
        Me.LayoutControl1.Controls.Add(Me.txtMYOBUri)
        Me.LayoutControl1.Controls.Add(Me.chkCloud)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(540, 564)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblMYOBFileFinYear
        '
        Me.lblMYOBFileFinYear.Location = New System.Drawing.Point(12, 36)
        Me.lblMYOBFileFinYear.Name = "lblMYOBFileFinYear"
        Me.lblMYOBFileFinYear.Size = New System.Drawing.Size(66, 13)
        Me.lblMYOBFileFinYear.StyleController = Me.LayoutControl1
        Me.lblMYOBFileFinYear.TabIndex = 8
        Me.lblMYOBFileFinYear.Text = "LabelControl1"
        '
        'txtMYOBFileName
        '
        Me.txtMYOBFileName.Location = New System.Drawing.Point(354, 12)
        Me.txtMYOBFileName.Name = "txtMYOBFileName"
        Me.txtMYOBFileName.Properties.ReadOnly = True
        Me.txtMYOBFileName.Size = New System.Drawing.Size(174, 20)
        Me.txtMYOBFileName.StyleController = Me.LayoutControl1
        Me.txtMYOBFileName.TabIndex = 7
        '
        'txtMYOBPassword
        '
        Me.txtMYOBPassword.Location = New System.Drawing.Point(94, 101)
        Me.txtMYOBPassword.Name = "txtMYOBPassword"
        Me.txtMYOBPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMYOBPassword.Size = New System.Drawing.Size(434, 20)
        Me.txtMYOBPassword.StyleController = Me.LayoutControl1
        Me.txtMYOBPassword.TabIndex = 6
        '
        'txtMYOBUsername
        '
        Me.txtMYOBUsername.Location = New System.Drawing.Point(94, 77)
        Me.txtMYOBUsername.Name = "txtMYOBUsername"
        Me.txtMYOBUsername.Size = New System.Drawing.Size(434, 20)
        Me.txtMYOBUsername.StyleController = Me.LayoutControl1
        Me.txtMYOBUsername.TabIndex = 5
        '
        'btnMYOBSelectFile
        '
        Me.btnMYOBSelectFile.Location = New System.Drawing.Point(94, 12)
        Me.btnMYOBSelectFile.Name = "btnMYOBSelectFile"
        Me.btnMYOBSelectFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnMYOBSelectFile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnMYOBSelectFile.Size = New System.Drawing.Size(174, 20)
        Me.btnMYOBSelectFile.StyleController = Me.LayoutControl1
        Me.btnMYOBSelectFile.TabIndex = 4
        '
        'txtMYOBUri
        '
        Me.txtMYOBUri.Location = New System.Drawing.Point(94, 53)
        Me.txtMYOBUri.Name = "txtMYOBUri"
        Me.txtMYOBUri.Size = New System.Drawing.Size(434, 20)
        Me.txtMYOBUri.StyleController = Me.LayoutControl1
        Me.txtMYOBUri.TabIndex = 9
        '
        'chkCloud
        '
        Me.chkCloud.Location = New System.Drawing.Point(93, 125)
        Me.chkCloud.Name = "chkCloud"
        Me.chkCloud.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCloud.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkCloud.Properties.Caption = "Use Cloud MYOB File"
        Me.chkCloud.Size = New System.Drawing.Size(435, 19)
        Me.chkCloud.StyleController = Me.LayoutControl1
        Me.chkCloud.TabIndex = 12
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.EmptySpaceItem2})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(540, 564)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnMYOBSelectFile
        Me.LayoutControlItem1.CustomizationFormText = "MYOB File ID"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem1.Text = "MYOB File ID"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtMYOBUsername
        Me.LayoutControlItem2.CustomizationFormText = "MYOB Username"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem2.Text = "MYOB Username"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtMYOBPassword
        Me.LayoutControlItem3.CustomizationFormText = "MYOB Password"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem3.Text = "MYOB Password"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMYOBFileName
        Me.LayoutControlItem4.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem4.Text = "File Name"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMYOBFileFinYear
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(520, 17)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtMYOBUri
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(520, 24)
        Me.LayoutControlItem6.Text = "MYOB Uri"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 136)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 408)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkCloud
        Me.LayoutControlItem7.Location = New System.Drawing.Point(81, 113)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(223, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(439, 23)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(81, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'MYOBOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MYOBOptions"
        Me.Size = New System.Drawing.Size(540, 564)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMYOBFileName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMYOBSelectFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMYOBUri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCloud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtMYOBPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMYOBUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnMYOBSelectFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMYOBFileName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblMYOBFileFinYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents txtMYOBUri As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkCloud As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
