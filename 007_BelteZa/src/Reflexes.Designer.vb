<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reflexes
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
        Me.ReflexesBase1 = New BelteZa.ReflexesBase()
        Me.ReflexesBase2 = New BelteZa.ReflexesBase()
        Me.ReflexesBase3 = New BelteZa.ReflexesBase()
        Me.ReflexesBase4 = New BelteZa.ReflexesBase()
        Me.ReflexesBase5 = New BelteZa.ReflexesBase()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.ReflexesBase1)
        Me.LayoutControl1.Controls.Add(Me.ReflexesBase2)
        Me.LayoutControl1.Controls.Add(Me.ReflexesBase3)
        Me.LayoutControl1.Controls.Add(Me.ReflexesBase4)
        Me.LayoutControl1.Controls.Add(Me.ReflexesBase5)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(435, 205)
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
        Me.LabelControl1.Text = "Reflexes"
        '
        'ReflexesBase1
        '
        Me.ReflexesBase1.Title = "Biceps (C5)"
        Me.ReflexesBase1.Name = "ReflexesBase1"
        Me.ReflexesBase1.Size = New System.Drawing.Size(421, 33)
        Me.ReflexesBase1.TabIndex = 1
        '
        'ReflexesBase2
        '
        Me.ReflexesBase2.Title = "Brachioradialis (C6)"
        Me.ReflexesBase2.Name = "ReflexesBase2"
        Me.ReflexesBase2.Size = New System.Drawing.Size(421, 33)
        Me.ReflexesBase2.TabIndex = 2
        '
        'ReflexesBase3
        '
        Me.ReflexesBase3.Title = "Triceps (C7)"
        Me.ReflexesBase3.Name = "ReflexesBase3"
        Me.ReflexesBase3.Size = New System.Drawing.Size(421, 33)
        Me.ReflexesBase3.TabIndex = 3
        '
        'ReflexesBase4
        '
        Me.ReflexesBase4.Title = "Patellar (L4)"
        Me.ReflexesBase4.Name = "ReflexesBase4"
        Me.ReflexesBase4.Size = New System.Drawing.Size(421, 33)
        Me.ReflexesBase4.TabIndex = 4
        '
        'ReflexesBase5
        '
        Me.ReflexesBase5.Title = "Achilles (S1)"
        Me.ReflexesBase5.Name = "ReflexesBase5"
        Me.ReflexesBase5.Size = New System.Drawing.Size(421, 33)
        Me.ReflexesBase5.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem0, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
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
        Me.LayoutControlItem1.Control = Me.ReflexesBase1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ReflexesBase2
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ReflexesBase3
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ReflexesBase4
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ReflexesBase5
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.TextVisible = False
        '
        'Reflexes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Reflexes"
        Me.Size = New System.Drawing.Size(435, 205)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReflexesBase1 As BelteZa.ReflexesBase
    Friend WithEvents ReflexesBase2 As BelteZa.ReflexesBase
    Friend WithEvents ReflexesBase3 As BelteZa.ReflexesBase
    Friend WithEvents ReflexesBase4 As BelteZa.ReflexesBase
    Friend WithEvents ReflexesBase5 As BelteZa.ReflexesBase
    Friend WithEvents LayoutControlItem0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
