<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P4P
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlLeftRightP4P1 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P2 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P3 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P4 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P5 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P6 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P7 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P8 = New BelteZa.ctlLeftRightP4P()
        Me.CtlLeftRightP4P9 = New BelteZa.ctlLeftRightP4P()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P1)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P2)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P3)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P4)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P5)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P6)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P7)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P8)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRightP4P9)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(435, 337)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(421, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Palpation for Pain"
        '
        'CtlLeftRightP4P1
        '
        Me.CtlLeftRightP4P1.Caption = "Occiput"
        Me.CtlLeftRightP4P1.Name = "CtlLeftRightP4P1"
        Me.CtlLeftRightP4P1.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P1.TabIndex = 1
        '
        'CtlLeftRightP4P2
        '
        Me.CtlLeftRightP4P2.Caption = "Cervical"
        Me.CtlLeftRightP4P2.Name = "CtlLeftRightP4P2"
        Me.CtlLeftRightP4P2.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P2.TabIndex = 2
        '
        'CtlLeftRightP4P3
        '
        Me.CtlLeftRightP4P3.Caption = "Upper thoracic"
        Me.CtlLeftRightP4P3.Name = "CtlLeftRightP4P3"
        Me.CtlLeftRightP4P3.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P3.TabIndex = 3
        '
        'CtlLeftRightP4P4
        '
        Me.CtlLeftRightP4P4.Caption = "Lower thoracic"
        Me.CtlLeftRightP4P4.Name = "CtlLeftRightP4P4"
        Me.CtlLeftRightP4P4.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P4.TabIndex = 4
        '
        'CtlLeftRightP4P5
        '
        Me.CtlLeftRightP4P5.Caption = "Lumbar"
        Me.CtlLeftRightP4P5.Name = "CtlLeftRightP4P5"
        Me.CtlLeftRightP4P5.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P5.TabIndex = 5
        '
        'CtlLeftRightP4P6
        '
        Me.CtlLeftRightP4P6.Caption = "Sacroiliac"
        Me.CtlLeftRightP4P6.Name = "CtlLeftRightP4P6"
        Me.CtlLeftRightP4P6.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P6.TabIndex = 6
        '
        'CtlLeftRightP4P7
        '
        Me.CtlLeftRightP4P7.Caption = "Gluteal"
        Me.CtlLeftRightP4P7.Name = "CtlLeftRightP4P7"
        Me.CtlLeftRightP4P7.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P7.TabIndex = 7
        '
        'CtlLeftRightP4P8
        '
        Me.CtlLeftRightP4P8.Caption = "Shoulder"
        Me.CtlLeftRightP4P8.Name = "CtlLeftRightP4P8"
        Me.CtlLeftRightP4P8.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P8.TabIndex = 8
        '
        'CtlLeftRightP4P9
        '
        Me.CtlLeftRightP4P9.Caption = "Hip"
        Me.CtlLeftRightP4P9.Name = "CtlLeftRightP4P9"
        Me.CtlLeftRightP4P9.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRightP4P9.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem0, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem0
        '
        Me.LayoutControlItem0.Control = Me.LabelControl1
        Me.LayoutControlItem0.Name = "LayoutControlItem0"
        Me.LayoutControlItem0.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CtlLeftRightP4P1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CtlLeftRightP4P2
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CtlLeftRightP4P3
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CtlLeftRightP4P4
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CtlLeftRightP4P5
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CtlLeftRightP4P6
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CtlLeftRightP4P7
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CtlLeftRightP4P8
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CtlLeftRightP4P9
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.TextVisible = False
        '
        'P4P
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "P4P"
        Me.Size = New System.Drawing.Size(435, 337)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlLeftRightP4P1 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P2 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P3 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P4 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P5 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P6 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P7 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P8 As BelteZa.ctlLeftRightP4P
    Friend WithEvents CtlLeftRightP4P9 As BelteZa.ctlLeftRightP4P
    Friend WithEvents LayoutControlItem0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
End Class
