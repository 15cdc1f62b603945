Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientEmailAdd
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
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.ddClientList = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblFile = New DevExpress.XtraEditors.LabelControl()
        Me.beFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(12, 15)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(80, 13)
        Me.lblClient.TabIndex = 0
        Me.lblClient.Text = "Client"
        '
        'ddClientList
        '
        Me.ddClientList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClientList.Location = New System.Drawing.Point(100, 12)
        Me.ddClientList.Name = "ddClientList"
        Me.ddClientList.Size = New System.Drawing.Size(308, 20)
        Me.ddClientList.TabIndex = 1
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(12, 43)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(80, 13)
        Me.lblFile.TabIndex = 2
        Me.lblFile.Text = "E-mail file"
        '
        'beFile
        '
        Me.beFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beFile.Location = New System.Drawing.Point(100, 40)
        Me.beFile.Name = "beFile"
        Me.beFile.Size = New System.Drawing.Size(308, 20)
        Me.beFile.TabIndex = 3
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(12, 72)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(396, 13)
        Me.lblFrom.TabIndex = 4
        Me.lblFrom.Text = ""
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(12, 94)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(396, 13)
        Me.lblSubject.TabIndex = 5
        Me.lblSubject.Text = ""
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(252, 135)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 135)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'ClientEmailAdd
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.beFile)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.ddClientList)
        Me.Controls.Add(Me.lblClient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ClientEmailAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email - No Client Selected"
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddClientList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblFile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace
