<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LSpinePelvis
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
        Me.CtlDoublePlusMinus1 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus2 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus3 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus4 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus5 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus6 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus7 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus8 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus9 = New BelteZa.ctlDoublePlusMinus()
        Me.CtlDoublePlusMinus10 = New BelteZa.ctlDoublePlusMinus()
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
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus1)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus2)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus3)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus4)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus5)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus6)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus7)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus8)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus9)
        Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus10)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(435, 370)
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
        Me.LabelControl1.Text = "L/SPINE - PELVIS"
        '
        'CtlDoublePlusMinus1
        '
        Me.CtlDoublePlusMinus1.localCaption = "Straight leg raise"
        Me.CtlDoublePlusMinus1.Name = "CtlDoublePlusMinus1"
        Me.CtlDoublePlusMinus1.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus1.TabIndex = 1
        '
        'CtlDoublePlusMinus2
        '
        Me.CtlDoublePlusMinus2.localCaption = "Slump test"
        Me.CtlDoublePlusMinus2.Name = "CtlDoublePlusMinus2"
        Me.CtlDoublePlusMinus2.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus2.TabIndex = 2
        '
        'CtlDoublePlusMinus3
        '
        Me.CtlDoublePlusMinus3.localCaption = "Femoral nerve stretch"
        Me.CtlDoublePlusMinus3.Name = "CtlDoublePlusMinus3"
        Me.CtlDoublePlusMinus3.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus3.TabIndex = 3
        '
        'CtlDoublePlusMinus4
        '
        Me.CtlDoublePlusMinus4.localCaption = "FABER (Patrick's)"
        Me.CtlDoublePlusMinus4.Name = "CtlDoublePlusMinus4"
        Me.CtlDoublePlusMinus4.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus4.TabIndex = 4
        '
        'CtlDoublePlusMinus5
        '
        Me.CtlDoublePlusMinus5.localCaption = "Gaenslen's"
        Me.CtlDoublePlusMinus5.Name = "CtlDoublePlusMinus5"
        Me.CtlDoublePlusMinus5.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus5.TabIndex = 5
        '
        'CtlDoublePlusMinus6
        '
        Me.CtlDoublePlusMinus6.localCaption = "SIJ compression"
        Me.CtlDoublePlusMinus6.Name = "CtlDoublePlusMinus6"
        Me.CtlDoublePlusMinus6.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus6.TabIndex = 6
        '
        'CtlDoublePlusMinus7
        '
        Me.CtlDoublePlusMinus7.localCaption = "SIJ distraction"
        Me.CtlDoublePlusMinus7.Name = "CtlDoublePlusMinus7"
        Me.CtlDoublePlusMinus7.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus7.TabIndex = 7
        '
        'CtlDoublePlusMinus8
        '
        Me.CtlDoublePlusMinus8.localCaption = "Thigh thrust"
        Me.CtlDoublePlusMinus8.Name = "CtlDoublePlusMinus8"
        Me.CtlDoublePlusMinus8.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus8.TabIndex = 8
        '
        'CtlDoublePlusMinus9
        '
        Me.CtlDoublePlusMinus9.localCaption = "L/S quadrant (Kemps)"
        Me.CtlDoublePlusMinus9.Name = "CtlDoublePlusMinus9"
        Me.CtlDoublePlusMinus9.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus9.TabIndex = 9
        '
        'CtlDoublePlusMinus10
        '
        Me.CtlDoublePlusMinus10.localCaption = "Prone instability"
        Me.CtlDoublePlusMinus10.Name = "CtlDoublePlusMinus10"
        Me.CtlDoublePlusMinus10.Size = New System.Drawing.Size(421, 33)
        Me.CtlDoublePlusMinus10.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem0, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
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
        Me.LayoutControlItem1.Control = Me.CtlDoublePlusMinus1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CtlDoublePlusMinus2
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CtlDoublePlusMinus3
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CtlDoublePlusMinus4
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CtlDoublePlusMinus5
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CtlDoublePlusMinus6
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CtlDoublePlusMinus7
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CtlDoublePlusMinus8
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CtlDoublePlusMinus9
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CtlDoublePlusMinus10
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.TextVisible = False
        '
        'LSpinePelvis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "LSpinePelvis"
        Me.Size = New System.Drawing.Size(435, 370)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlDoublePlusMinus1 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus2 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus3 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus4 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus5 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus6 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus7 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus8 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus9 As BelteZa.ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus10 As BelteZa.ctlDoublePlusMinus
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
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
