Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageConfirm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblMessage = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConfirm = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfirm = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.emptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.emptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciMessage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciConfirmEdit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConfirmLabel = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtConfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConfirmLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lblMessage)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.txtConfirm)
        Me.LayoutControl1.Controls.Add(Me.lblConfirm)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(445, 212)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(16, 16)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(63, 16)
        Me.lblMessage.StyleController = Me.LayoutControl1
        Me.lblMessage.TabIndex = 8
        Me.lblMessage.Text = "lblMessage"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(285, 175)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 21)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(365, 175)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 21)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'txtConfirm
        '
        Me.txtConfirm.Location = New System.Drawing.Point(16, 101)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.Size = New System.Drawing.Size(150, 22)
        Me.txtConfirm.StyleController = Me.LayoutControl1
        Me.txtConfirm.TabIndex = 10
        '
        'lblConfirm
        '
        Me.lblConfirm.Location = New System.Drawing.Point(16, 79)
        Me.lblConfirm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.Size = New System.Drawing.Size(258, 16)
        Me.lblConfirm.StyleController = Me.LayoutControl1
        Me.lblConfirm.TabIndex = 8
        Me.lblConfirm.Text = "Type the word ""CONFIRM"" below to proceed."
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCancel, Me.emptySpaceItem1, Me.emptySpaceItem2, Me.lciMessage, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.lciConfirmEdit, Me.lciConfirmLabel, Me.lciOK})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(445, 212)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciOK
        '
        Me.lciOK.Control = Me.btnOK
        Me.lciOK.CustomizationFormText = "layoutControlItem1"
        Me.lciOK.Location = New System.Drawing.Point(269, 159)
        Me.lciOK.MaxSize = New System.Drawing.Size(70, 27)
        Me.lciOK.MinSize = New System.Drawing.Size(70, 27)
        Me.lciOK.Name = "lciOK"
        Me.lciOK.Size = New System.Drawing.Size(70, 27)
        Me.lciOK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOK.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciOK.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOK.TextVisible = False
        '
        'lciCancel
        '
        Me.lciCancel.Control = Me.btnCancel
        Me.lciCancel.CustomizationFormText = "layoutControlItem2"
        Me.lciCancel.Location = New System.Drawing.Point(349, 159)
        Me.lciCancel.MaxSize = New System.Drawing.Size(70, 27)
        Me.lciCancel.MinSize = New System.Drawing.Size(70, 27)
        Me.lciCancel.Name = "lciCancel"
        Me.lciCancel.Size = New System.Drawing.Size(70, 27)
        Me.lciCancel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCancel.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCancel.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCancel.TextVisible = False
        '
        'emptySpaceItem1
        '
        Me.emptySpaceItem1.AllowHotTrack = False
        Me.emptySpaceItem1.CustomizationFormText = "emptySpaceItem1"
        Me.emptySpaceItem1.Location = New System.Drawing.Point(339, 159)
        Me.emptySpaceItem1.MaxSize = New System.Drawing.Size(10, 27)
        Me.emptySpaceItem1.MinSize = New System.Drawing.Size(10, 27)
        Me.emptySpaceItem1.Name = "emptySpaceItem1"
        Me.emptySpaceItem1.Size = New System.Drawing.Size(10, 27)
        Me.emptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.emptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'emptySpaceItem2
        '
        Me.emptySpaceItem2.AllowHotTrack = False
        Me.emptySpaceItem2.CustomizationFormText = "emptySpaceItem2"
        Me.emptySpaceItem2.Location = New System.Drawing.Point(0, 159)
        Me.emptySpaceItem2.Name = "emptySpaceItem2"
        Me.emptySpaceItem2.Size = New System.Drawing.Size(269, 27)
        Me.emptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciMessage
        '
        Me.lciMessage.Control = Me.lblMessage
        Me.lciMessage.Location = New System.Drawing.Point(0, 0)
        Me.lciMessage.Name = "lciMessage"
        Me.lciMessage.Size = New System.Drawing.Size(419, 22)
        Me.lciMessage.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMessage.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(419, 46)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 22)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(419, 41)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(156, 85)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(263, 28)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciConfirmEdit
        '
        Me.lciConfirmEdit.Control = Me.txtConfirm
        Me.lciConfirmEdit.Location = New System.Drawing.Point(0, 85)
        Me.lciConfirmEdit.Name = "lciConfirmEdit"
        Me.lciConfirmEdit.Size = New System.Drawing.Size(156, 28)
        Me.lciConfirmEdit.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmEdit.TextVisible = False
        '
        'lciConfirmLabel
        '
        Me.lciConfirmLabel.Control = Me.lblConfirm
        Me.lciConfirmLabel.CustomizationFormText = "lciMessage"
        Me.lciConfirmLabel.Location = New System.Drawing.Point(0, 63)
        Me.lciConfirmLabel.Name = "lciConfirmLabel"
        Me.lciConfirmLabel.Size = New System.Drawing.Size(419, 22)
        Me.lciConfirmLabel.Text = "lciMessage"
        Me.lciConfirmLabel.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConfirmLabel.TextVisible = False
        '
        'MessageConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 212)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "MessageConfirm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Heading"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtConfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConfirmLabel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciOK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents emptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciMessage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtConfirm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciConfirmEdit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblConfirm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciConfirmLabel As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
