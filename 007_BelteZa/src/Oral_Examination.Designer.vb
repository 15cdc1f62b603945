<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Oral_Examination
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
        Me.Oral_TypeImpaction1 = New BelteZa.Oral_TypeImpaction()
        Me.Oral_Angulation1 = New BelteZa.Oral_Angulation()
        Me.Oral_AvailableSpace1 = New BelteZa.Oral_AvailableSpace()
        Me.Oral_Height1 = New BelteZa.Oral_Height()
        Me.Oral_Rootshape1 = New BelteZa.Oral_Rootshape()
        Me.Oral_CariesOn71 = New BelteZa.Oral_CariesOn7()
        Me.Oral_InferiorAlveolarNerve1 = New BelteZa.Oral_InferiorAlveolarNerve()
        Me.Oral_MaxSinus1 = New BelteZa.Oral_MaxSinus()
        Me.Oral_JointsAndMuscles11 = New BelteZa.Oral_JointsAndMuscles1()
        Me.Oral_JointsAndMuscles21 = New BelteZa.Oral_JointsAndMuscles2()
        Me.Oral_JointsAndMuscles31 = New BelteZa.Oral_JointsAndMuscles3()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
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
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.Oral_TypeImpaction1)
        Me.LayoutControl1.Controls.Add(Me.Oral_Angulation1)
        Me.LayoutControl1.Controls.Add(Me.Oral_AvailableSpace1)
        Me.LayoutControl1.Controls.Add(Me.Oral_Height1)
        Me.LayoutControl1.Controls.Add(Me.Oral_Rootshape1)
        Me.LayoutControl1.Controls.Add(Me.Oral_CariesOn71)
        Me.LayoutControl1.Controls.Add(Me.Oral_InferiorAlveolarNerve1)
        Me.LayoutControl1.Controls.Add(Me.Oral_MaxSinus1)
        Me.LayoutControl1.Controls.Add(Me.Oral_JointsAndMuscles11)
        Me.LayoutControl1.Controls.Add(Me.Oral_JointsAndMuscles21)
        Me.LayoutControl1.Controls.Add(Me.Oral_JointsAndMuscles31)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(435, 320)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Oral_TypeImpaction1
        '
        Me.Oral_TypeImpaction1.Name = "Oral_TypeImpaction1"
        Me.Oral_TypeImpaction1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_TypeImpaction1.TabIndex = 1
        '
        'Oral_Angulation1
        '
        Me.Oral_Angulation1.Name = "Oral_Angulation1"
        Me.Oral_Angulation1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_Angulation1.TabIndex = 2
        '
        'Oral_AvailableSpace1
        '
        Me.Oral_AvailableSpace1.Name = "Oral_AvailableSpace1"
        Me.Oral_AvailableSpace1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_AvailableSpace1.TabIndex = 3
        '
        'Oral_Height1
        '
        Me.Oral_Height1.Name = "Oral_Height1"
        Me.Oral_Height1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_Height1.TabIndex = 4
        '
        'Oral_Rootshape1
        '
        Me.Oral_Rootshape1.Name = "Oral_Rootshape1"
        Me.Oral_Rootshape1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_Rootshape1.TabIndex = 5
        '
        'Oral_CariesOn71
        '
        Me.Oral_CariesOn71.Name = "Oral_CariesOn71"
        Me.Oral_CariesOn71.Size = New System.Drawing.Size(289, 25)
        Me.Oral_CariesOn71.TabIndex = 6
        '
        'Oral_InferiorAlveolarNerve1
        '
        Me.Oral_InferiorAlveolarNerve1.Name = "Oral_InferiorAlveolarNerve1"
        Me.Oral_InferiorAlveolarNerve1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_InferiorAlveolarNerve1.TabIndex = 7
        '
        'Oral_MaxSinus1
        '
        Me.Oral_MaxSinus1.Name = "Oral_MaxSinus1"
        Me.Oral_MaxSinus1.Size = New System.Drawing.Size(289, 25)
        Me.Oral_MaxSinus1.TabIndex = 8
        '
        'Oral_JointsAndMuscles11
        '
        Me.Oral_JointsAndMuscles11.Name = "Oral_JointsAndMuscles11"
        Me.Oral_JointsAndMuscles11.Size = New System.Drawing.Size(289, 25)
        Me.Oral_JointsAndMuscles11.TabIndex = 9
        '
        'Oral_JointsAndMuscles21
        '
        Me.Oral_JointsAndMuscles21.Name = "Oral_JointsAndMuscles21"
        Me.Oral_JointsAndMuscles21.Size = New System.Drawing.Size(289, 25)
        Me.Oral_JointsAndMuscles21.TabIndex = 10
        '
        'Oral_JointsAndMuscles31
        '
        Me.Oral_JointsAndMuscles31.Name = "Oral_JointsAndMuscles31"
        Me.Oral_JointsAndMuscles31.Size = New System.Drawing.Size(289, 25)
        Me.Oral_JointsAndMuscles31.TabIndex = 11
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Text = "Oral Examination"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.Oral_TypeImpaction1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Text = "Type of impaction"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Oral_Angulation1
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Text = "Angulation"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Oral_AvailableSpace1
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Text = "Available space"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Oral_Height1
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Text = "Height"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Oral_Rootshape1
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Text = "Root shape"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.Oral_CariesOn71
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Text = "Caries on 7"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.Oral_InferiorAlveolarNerve1
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Text = "Inferior alveolar nerve"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Oral_MaxSinus1
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Text = "Maxillary sinus"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.Oral_JointsAndMuscles11
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Text = "Joints"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.Oral_JointsAndMuscles21
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Text = "Muscles"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.Oral_JointsAndMuscles31
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Text = "Myofascial pain (MPDS)"
        '
        'Oral_Examination
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Oral_Examination"
        Me.Size = New System.Drawing.Size(435, 320)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Oral_TypeImpaction1 As BelteZa.Oral_TypeImpaction
    Friend WithEvents Oral_Angulation1 As BelteZa.Oral_Angulation
    Friend WithEvents Oral_AvailableSpace1 As BelteZa.Oral_AvailableSpace
    Friend WithEvents Oral_Height1 As BelteZa.Oral_Height
    Friend WithEvents Oral_Rootshape1 As BelteZa.Oral_Rootshape
    Friend WithEvents Oral_CariesOn71 As BelteZa.Oral_CariesOn7
    Friend WithEvents Oral_InferiorAlveolarNerve1 As BelteZa.Oral_InferiorAlveolarNerve
    Friend WithEvents Oral_MaxSinus1 As BelteZa.Oral_MaxSinus
    Friend WithEvents Oral_JointsAndMuscles11 As BelteZa.Oral_JointsAndMuscles1
    Friend WithEvents Oral_JointsAndMuscles21 As BelteZa.Oral_JointsAndMuscles2
    Friend WithEvents Oral_JointsAndMuscles31 As BelteZa.Oral_JointsAndMuscles3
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
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
